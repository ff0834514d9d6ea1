''' <summary>
''' Times how long PictureBox controls take to repaint, move and resize, comparing picNormal, which
''' holds a full-size bitmap, with picStretched, which holds a bitmap one pixel tall. Both boxes get
''' fresh solid blue bitmaps at load and on every form resize. Each button runs one timed test on
''' both boxes in turn and writes the elapsed seconds into that box's label. Every test reads its
''' loop count from txtNmbrOfLoops and calls Application.DoEvents on each pass, so pending repaints
''' are processed inside the timed span.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetPictBoxImage_All()
    End Sub
    Private Sub Form1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        SetPictBoxImage_All()
    End Sub
    Sub SetPictBoxImage_All()
        Dim OldNormalImage As Image = picNormal.Image
        Dim OldStretchedImage As Image = picStretched.Image

        picNormal.Image = CreateBitmap(picNormal.Width, picNormal.Height)
        ' Only one row is drawn: the width matches the box, but the height is 1.
        picStretched.Image = CreateBitmap(picStretched.Width, 1)
        ' The replaced bitmaps are released, so resizing the form doesn't pile them up.
        If OldNormalImage IsNot Nothing Then OldNormalImage.Dispose()
        If OldStretchedImage IsNot Nothing Then OldStretchedImage.Dispose()
    End Sub
    Function CreateBitmap(ByVal Bmp_Wid As Integer, ByVal Bmp_Ht As Integer) As Bitmap
        Dim PaintColor As Color
        Dim ndxX, ndxY As Integer

        PaintColor = System.Drawing.Color.Blue
        ' A zero width or height makes the Bitmap constructor throw.
        CreateBitmap = New Bitmap(Bmp_Wid, Bmp_Ht, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        ' SetPixel is called once per pixel, so the cost grows with width times height.
        For ndxX = 0 To Bmp_Wid - 1
            For ndxY = 0 To CreateBitmap.Height - 1
                CreateBitmap.SetPixel(ndxX, ndxY, PaintColor)
            Next ndxY
        Next ndxX
    End Function
    Private Sub btnPaintPictBoxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaintPictBoxes.Click
        Dim NewBmp As Bitmap

        NewBmp = CreateBitmap(picNormal.Width, picNormal.Height)
        RunPictBoxImageTimerTest_Paint(picNormal, lblNormalTime, NewBmp)
        NewBmp = CreateBitmap(picStretched.Width, 1)
        RunPictBoxImageTimerTest_Paint(picStretched, lblStretchedTime, NewBmp)
    End Sub

    Private Sub btnMovePictBoxes_OnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovePictBoxes_OnScreen.Click
        RunPictBoxImageTimerTest_Move(picNormal, lblNormalTime, 10)
        RunPictBoxImageTimerTest_Move(picStretched, lblStretchedTime, 10)
    End Sub

    Private Sub btnMovePictBoxes_OffScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovePictBoxes_OffScreen.Click
        RunPictBoxImageTimerTest_Move(picNormal, lblNormalTime, Me.Width)
        RunPictBoxImageTimerTest_Move(picStretched, lblStretchedTime, Me.Width)
    End Sub

    Private Sub btnResizePictBoxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResizePictureBoxes.Click
        RunPictBoxImageTimerTest_Resize(picNormal, lblNormalTime)
        RunPictBoxImageTimerTest_Resize(picStretched, lblStretchedTime)
    End Sub

    Sub RunPictBoxImageTimerTest_Paint(ByVal PictBox As PictureBox, ByVal TimeReportLabel As Label, ByVal Bmp As Bitmap)
        Dim Ndx, NmbrOfLoops As Integer
        Dim EndTime, StartTime As Double

        ' The text is converted to Integer implicitly, so non-numeric text throws. A zero or
        ' negative count skips the loop and reports about 0 sec.
        NmbrOfLoops = txtNmbrOfLoops.Text
        ' Timer gives seconds since midnight with a fractional part.
        StartTime = Microsoft.VisualBasic.Timer
        With PictBox
            For Ndx = 1 To NmbrOfLoops
                ' Clearing the image and then setting it again invalidates the box twice per pass.
                ' DoEvents lets each repaint run before the next change.
                .Image = Nothing
                Application.DoEvents()
                .Image = Bmp
                Application.DoEvents()
            Next Ndx
        End With
        EndTime = Microsoft.VisualBasic.Timer
        ' Rounds to four places, for example 1.23456 becomes "1.2346 sec".
        TimeReportLabel.Text = (Math.Round(EndTime - StartTime, 4)) & " sec"
    End Sub
    Sub RunPictBoxImageTimerTest_Move(ByVal PictBox As PictureBox, ByVal TimeReportLabel As Label, ByVal PictBoxPosnDelta As Integer)
        Dim Ndx, NmbrOfLoops As Integer
        Dim EndTime, StartTime As Double
        ' The sign flips after every step, so an even count leaves the box where it started. With
        ' delta 10 and three loops, it moves +10, -10, +10 and ends 10 pixels right.
        Dim SignOfMove As Integer = 1

        NmbrOfLoops = txtNmbrOfLoops.Text
        StartTime = Microsoft.VisualBasic.Timer
        With PictBox
            For Ndx = 1 To NmbrOfLoops
                .Left = .Left + (SignOfMove * PictBoxPosnDelta)
                SignOfMove = -SignOfMove
                Application.DoEvents()
            Next Ndx
        End With
        EndTime = Microsoft.VisualBasic.Timer
        TimeReportLabel.Text = (Math.Round(EndTime - StartTime, 4)) & " sec"
    End Sub

    Sub RunPictBoxImageTimerTest_Resize(ByVal PictBox As PictureBox, ByVal TimeReportLabel As Label)
        Dim Ndx, NmbrOfLoops As Integer
        Dim EndTime, StartTime As Double

        NmbrOfLoops = txtNmbrOfLoops.Text
        ' Stops before the division below when the count is zero or negative.
        If NmbrOfLoops < 1 Then
            Exit Sub
        End If

        ' Width 200 with 4 loops gives a delta of 50, so the widths set are 50, 100, 150 and 200.
        ' The box ends near its original width.
        Dim SizeDelta As Single = PictBox.Width / NmbrOfLoops
        Dim NewWidth As Single
        StartTime = Microsoft.VisualBasic.Timer
        With PictBox
            NewWidth = 0
            For Ndx = 1 To NmbrOfLoops
                NewWidth = NewWidth + SizeDelta
                .Width = NewWidth
                Application.DoEvents()
            Next Ndx
        End With
        EndTime = Microsoft.VisualBasic.Timer
        TimeReportLabel.Text = (Math.Round(EndTime - StartTime, 4)) & " sec"
    End Sub

End Class
