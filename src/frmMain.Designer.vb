Partial Class frmMain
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

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblPerimeter As System.Windows.Forms.Label
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoRed As System.Windows.Forms.RadioButton
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents rdoGreen As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBlue As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents hsbWidth As System.Windows.Forms.HScrollBar
    Friend WithEvents hsbHeight As System.Windows.Forms.HScrollBar

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoBlue = New System.Windows.Forms.RadioButton()
        Me.rdoGreen = New System.Windows.Forms.RadioButton()
        Me.rdoRed = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.hsbWidth = New System.Windows.Forms.HScrollBar()
        Me.hsbHeight = New System.Windows.Forms.HScrollBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.lblPerimeter = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picImage
        '
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImage.Location = New System.Drawing.Point(40, 32)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(168, 104)
        Me.picImage.TabIndex = 1
        Me.picImage.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoBlue, Me.rdoGreen, Me.rdoRed})
        Me.GroupBox1.Location = New System.Drawing.Point(248, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 104)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Color Selection"
        '
        'rdoBlue
        '
        Me.rdoBlue.Location = New System.Drawing.Point(24, 72)
        Me.rdoBlue.Name = "rdoBlue"
        Me.rdoBlue.Size = New System.Drawing.Size(136, 16)
        Me.rdoBlue.TabIndex = 2
        Me.rdoBlue.Text = "&Blue"
        '
        'rdoGreen
        '
        Me.rdoGreen.Location = New System.Drawing.Point(24, 48)
        Me.rdoGreen.Name = "rdoGreen"
        Me.rdoGreen.Size = New System.Drawing.Size(136, 16)
        Me.rdoGreen.TabIndex = 1
        Me.rdoGreen.Text = "&Green"
        '
        'rdoRed
        '
        Me.rdoRed.Location = New System.Drawing.Point(24, 24)
        Me.rdoRed.Name = "rdoRed"
        Me.rdoRed.Size = New System.Drawing.Size(136, 16)
        Me.rdoRed.TabIndex = 0
        Me.rdoRed.Text = "&Red"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Width"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Height"
        '
        'lblWidth
        '
        Me.lblWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWidth.Location = New System.Drawing.Point(112, 176)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(48, 16)
        Me.lblWidth.TabIndex = 5
        '
        'lblHeight
        '
        Me.lblHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeight.Location = New System.Drawing.Point(112, 208)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(48, 16)
        Me.lblHeight.TabIndex = 6
        '
        'hsbWidth
        '
        Me.hsbWidth.Location = New System.Drawing.Point(192, 176)
        Me.hsbWidth.Name = "hsbWidth"
        Me.hsbWidth.Size = New System.Drawing.Size(232, 16)
        Me.hsbWidth.TabIndex = 7
        '
        'hsbHeight
        '
        Me.hsbHeight.Location = New System.Drawing.Point(192, 208)
        Me.hsbHeight.Name = "hsbHeight"
        Me.hsbHeight.Size = New System.Drawing.Size(232, 16)
        Me.hsbHeight.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(48, 256)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Area"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(48, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Perimeter"
        '
        'lblArea
        '
        Me.lblArea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblArea.Location = New System.Drawing.Point(168, 256)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(48, 16)
        Me.lblArea.TabIndex = 12
        '
        'lblPerimeter
        '
        Me.lblPerimeter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPerimeter.Location = New System.Drawing.Point(168, 280)
        Me.lblPerimeter.Name = "lblPerimeter"
        Me.lblPerimeter.Size = New System.Drawing.Size(48, 16)
        Me.lblPerimeter.TabIndex = 13
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(288, 264)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 24)
        Me.btnExit.TabIndex = 14
        Me.btnExit.Text = "E&xit"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 325)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnExit, Me.lblPerimeter, Me.lblArea, Me.Label4, Me.Label3, Me.hsbHeight, Me.hsbWidth, Me.lblHeight, Me.lblWidth, Me.Label2, Me.Label1, Me.GroupBox1, Me.picImage})
        Me.Name = "frmMain"
        Me.Text = "CIS206 - Week 3 Assignment"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
