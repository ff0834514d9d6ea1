Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents picStretched As System.Windows.Forms.PictureBox
    Friend WithEvents btnPaintPictBoxes As System.Windows.Forms.Button
    Friend WithEvents btnMovePictBoxes_OnScreen As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.picNormal = New System.Windows.Forms.PictureBox()
        Me.picStretched = New System.Windows.Forms.PictureBox()
        Me.lblNmbrOfLoops = New System.Windows.Forms.Label()
        Me.txtNmbrOfLoops = New System.Windows.Forms.TextBox()
        Me.lblNormalTime = New System.Windows.Forms.Label()
        Me.lblStretchedTime = New System.Windows.Forms.Label()
        Me.btnMovePictBoxes_OnScreen = New System.Windows.Forms.Button()
        Me.btnPaintPictBoxes = New System.Windows.Forms.Button()
        Me.btnMovePictBoxes_OffScreen = New System.Windows.Forms.Button()
        Me.btnResizePictureBoxes = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'picNormal
        '
        Me.picNormal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNormal.Enabled = False
        Me.picNormal.Location = New System.Drawing.Point(0, 28)
        Me.picNormal.Name = "picNormal"
        Me.picNormal.Size = New System.Drawing.Size(800, 280)
        Me.picNormal.TabIndex = 0
        Me.picNormal.TabStop = False
        '
        'picStretched
        '
        Me.picStretched.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picStretched.Enabled = False
        Me.picStretched.Location = New System.Drawing.Point(0, 348)
        Me.picStretched.Name = "picStretched"
        Me.picStretched.Size = New System.Drawing.Size(800, 280)
        Me.picStretched.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStretched.TabIndex = 1
        Me.picStretched.TabStop = False
        '
        'lblNmbrOfLoops
        '
        Me.lblNmbrOfLoops.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNmbrOfLoops.Location = New System.Drawing.Point(632, 4)
        Me.lblNmbrOfLoops.Name = "lblNmbrOfLoops"
        Me.lblNmbrOfLoops.Size = New System.Drawing.Size(68, 16)
        Me.lblNmbrOfLoops.TabIndex = 3
        Me.lblNmbrOfLoops.Text = "# Loops"
        '
        'txtNmbrOfLoops
        '
        Me.txtNmbrOfLoops.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNmbrOfLoops.Location = New System.Drawing.Point(700, 0)
        Me.txtNmbrOfLoops.Name = "txtNmbrOfLoops"
        Me.txtNmbrOfLoops.TabIndex = 4
        Me.txtNmbrOfLoops.Text = "100"
        '
        'lblNormalTime
        '
        Me.lblNormalTime.Enabled = False
        Me.lblNormalTime.Location = New System.Drawing.Point(0, 312)
        Me.lblNormalTime.Name = "lblNormalTime"
        Me.lblNormalTime.TabIndex = 5
        '
        'lblStretchedTime
        '
        Me.lblStretchedTime.Enabled = False
        Me.lblStretchedTime.Location = New System.Drawing.Point(0, 632)
        Me.lblStretchedTime.Name = "lblStretchedTime"
        Me.lblStretchedTime.TabIndex = 6
        '
        'btnMovePictBoxes_OnScreen
        '
        Me.btnMovePictBoxes_OnScreen.Location = New System.Drawing.Point(108, 0)
        Me.btnMovePictBoxes_OnScreen.Name = "btnMovePictBoxes_OnScreen"
        Me.btnMovePictBoxes_OnScreen.Size = New System.Drawing.Size(160, 23)
        Me.btnMovePictBoxes_OnScreen.TabIndex = 7
        Me.btnMovePictBoxes_OnScreen.Text = "Move PictBoxes (On Screen)"
        '
        'btnPaintPictBoxes
        '
        Me.btnPaintPictBoxes.Name = "btnPaintPictBoxes"
        Me.btnPaintPictBoxes.Size = New System.Drawing.Size(104, 23)
        Me.btnPaintPictBoxes.TabIndex = 8
        Me.btnPaintPictBoxes.Text = "Paint PictBoxes"
        '
        'btnMovePictBoxes_OffScreen
        '
        Me.btnMovePictBoxes_OffScreen.Location = New System.Drawing.Point(272, 0)
        Me.btnMovePictBoxes_OffScreen.Name = "btnMovePictBoxes_OffScreen"
        Me.btnMovePictBoxes_OffScreen.Size = New System.Drawing.Size(160, 23)
        Me.btnMovePictBoxes_OffScreen.TabIndex = 9
        Me.btnMovePictBoxes_OffScreen.Text = "Move PictBoxes (Off Screen)"
        '
        'btnResizePictureBoxes
        '
        Me.btnResizePictureBoxes.Location = New System.Drawing.Point(436, 0)
        Me.btnResizePictureBoxes.Name = "btnResizePictureBoxes"
        Me.btnResizePictureBoxes.Size = New System.Drawing.Size(104, 23)
        Me.btnResizePictureBoxes.TabIndex = 10
        Me.btnResizePictureBoxes.Text = "Resize PictBoxes"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 657)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnResizePictureBoxes, Me.btnMovePictBoxes_OffScreen, Me.btnPaintPictBoxes, Me.btnMovePictBoxes_OnScreen, Me.lblStretchedTime, Me.lblNormalTime, Me.txtNmbrOfLoops, Me.lblNmbrOfLoops, Me.picStretched, Me.picNormal})
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnMovePictBoxes_OffScreen As System.Windows.Forms.Button
    Friend WithEvents btnResizePictureBoxes As System.Windows.Forms.Button
    Friend WithEvents picNormal As System.Windows.Forms.PictureBox
    Friend WithEvents lblStretchedTime As System.Windows.Forms.Label
    Friend WithEvents txtNmbrOfLoops As System.Windows.Forms.TextBox
    Friend WithEvents lblNmbrOfLoops As System.Windows.Forms.Label
    Friend WithEvents lblNormalTime As System.Windows.Forms.Label
End Class
