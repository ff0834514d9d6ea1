' One test a job of the program, driven through Form1 as the program shows it.
Public Class Form1Tests

    Private frmMain As BitmapUpdateSpeed.Form1

    ''' <summary>
    ''' Looks up a top-level control of the form by its name; a missing name gives Nothing, so the
    ''' caller's next member access throws.
    ''' </summary>
    Private Function Ctl(ByVal CtlName As String) As Control
        Ctl = frmMain.Controls(CtlName)
    End Function

    Private Sub ShowForm(ByVal NmbrOfLoops As String)
        frmMain = New BitmapUpdateSpeed.Form1()
        frmMain.Show()
        ' Lets pending window messages be handled before the loop count is typed in.
        Application.DoEvents()
        Ctl("txtNmbrOfLoops").Text = NmbrOfLoops
    End Sub

    ''' <summary>
    ''' Ctl returns a Control, so each PictureBox argument and the Bitmap assignment below rely on
    ''' implicit narrowing and throw InvalidCastException on a mismatch.
    ''' </summary>
    Private Sub AssertBlueImage(ByVal PictBox As PictureBox, ByVal Bmp_Ht As Integer)
        Dim Bmp As Bitmap = PictBox.Image
        Assert.Equal(New Size(PictBox.Width, Bmp_Ht), Bmp.Size)
        ' Only the bottom-right pixel is checked; for a stretched bitmap 1 high that is pixel
        ' (Width - 1, 0).
        Assert.Equal(Color.Blue.ToArgb(), Bmp.GetPixel(Bmp.Width - 1, Bmp_Ht - 1).ToArgb())
    End Sub

    Private Sub AssertTimesShown()
        ' The pattern accepts "12 sec", "0.5 sec" or "0,5 sec", so either decimal separator
        ' passes.
        Assert.Matches("^\d+([.,]\d+)? sec$", Ctl("lblNormalTime").Text)
        Assert.Matches("^\d+([.,]\d+)? sec$", Ctl("lblStretchedTime").Text)
    End Sub

    ''' <summary>
    ''' Both boxes must end at the same Left, e.g. start 20 and delta 10 must give 30 for each.
    ''' </summary>
    Private Sub AssertMovedBy(ByVal BtnName As String, ByVal PosnDelta As Integer)
        Dim StartLeft As Integer = Ctl("picNormal").Left
        ' PerformClick runs the Click handler synchronously, so the positions read afterwards are
        ' final.
        CType(Ctl(BtnName), Button).PerformClick()
        Assert.Equal(StartLeft + PosnDelta, Ctl("picNormal").Left)
        Assert.Equal(StartLeft + PosnDelta, Ctl("picStretched").Left)
        AssertTimesShown()
    End Sub

    <Fact> Sub Start_GivesBothBoxesBlueBitmaps()
        ShowForm("100")
        AssertBlueImage(Ctl("picNormal"), Ctl("picNormal").Height)
        AssertBlueImage(Ctl("picStretched"), 1)
        frmMain.Dispose()
    End Sub

    <Fact> Sub ResizeWindow_RebuildsBitmapsToNewWidth()
        ShowForm("100")
        Dim StartWidth As Integer = Ctl("picNormal").Width
        frmMain.Width = frmMain.Width - 100
        Assert.Equal(StartWidth - 100, Ctl("picNormal").Width)
        AssertBlueImage(Ctl("picNormal"), Ctl("picNormal").Height)
        AssertBlueImage(Ctl("picStretched"), 1)
        frmMain.Dispose()
    End Sub

    <Fact> Sub PaintPictBoxes_SetsImagesAndShowsTimes()
        ShowForm("3")
        CType(Ctl("btnPaintPictBoxes"), Button).PerformClick()
        AssertBlueImage(Ctl("picNormal"), Ctl("picNormal").Height)
        AssertBlueImage(Ctl("picStretched"), 1)
        AssertTimesShown()
        frmMain.Dispose()
    End Sub

    <Fact> Sub MoveOnScreen_OddLoopsLeaveBoxesShiftedBy10()
        ShowForm("3")
        AssertMovedBy("btnMovePictBoxes_OnScreen", 10)
        frmMain.Dispose()
    End Sub

    <Fact> Sub MoveOffScreen_OddLoopsLeaveBoxesShiftedByFormWidth()
        ShowForm("3")
        ' frmMain.Width is read before the click, since the argument is evaluated before
        ' AssertMovedBy runs.
        AssertMovedBy("btnMovePictBoxes_OffScreen", frmMain.Width)
        frmMain.Dispose()
    End Sub

    <Fact> Sub ResizePictBoxes_StepsBackToStartingWidth()
        ShowForm("4")
        ' Both boxes start at 400 so the click's end width can be compared with a known value.
        Ctl("picNormal").Width = 400
        Ctl("picStretched").Width = 400
        CType(Ctl("btnResizePictureBoxes"), Button).PerformClick()
        Assert.Equal(400, Ctl("picNormal").Width)
        Assert.Equal(400, Ctl("picStretched").Width)
        AssertTimesShown()
        frmMain.Dispose()
    End Sub

    <Fact> Sub ResizePictBoxes_WithNoLoops_LeavesWidthsAndLabels()
        ShowForm("0")
        Dim StartWidth As Integer = Ctl("picNormal").Width
        CType(Ctl("btnResizePictureBoxes"), Button).PerformClick()
        Assert.Equal(StartWidth, Ctl("picNormal").Width)
        Assert.Equal(StartWidth, Ctl("picStretched").Width)
        ' With a count of 0, neither label may receive a time, so both stay empty.
        Assert.Equal("", Ctl("lblNormalTime").Text)
        Assert.Equal("", Ctl("lblStretchedTime").Text)
        frmMain.Dispose()
    End Sub

    <Fact> Sub NonNumericLoops_ThrowsInvalidCast()
        ShowForm("abc")
        ' Assert.Throws needs exactly InvalidCastException; a derived type fails the test.
        Assert.Throws(Of InvalidCastException)(Sub() CType(Ctl("btnPaintPictBoxes"), Button).PerformClick())
        frmMain.Dispose()
    End Sub

End Class
