' Lets the user size a filled rectangle with two scroll bars, pick one of three fill colors, and
' see its area and perimeter. UpdateImage is the shared handler: it passes the scroll values and
' chosen color to the rectangle object, redraws it on the picture box and fills the result labels.
' Load sets the scroll ranges and starting values before attaching UpdateImage, so those first
' assignments only update the size labels. Paint redraws, since drawing through CreateGraphics is
' not kept by the control.
Option Explicit On

Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' Instantiate the Module-level claRectangle class object.
    Private cRectangle As New claRectangle
    Private gColor As System.Drawing.Color

    Private Sub UpdateImage(ByVal sender As Object, ByVal e As System.EventArgs)

        cRectangle.Height = hsbHeight.Value
        cRectangle.Width = hsbWidth.Value
        cRectangle.ImageColor = gColor
        cRectangle.Image(picImage)
        lblArea.Text = cRectangle.Area
        lblPerimeter.Text = cRectangle.Perimeter

    End Sub

    Private Sub hsbWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsbWidth.ValueChanged
        lblWidth.Text = hsbWidth.Value
    End Sub

    Private Sub hsbHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsbHeight.ValueChanged
        lblHeight.Text = hsbHeight.Value
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub rdoRed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRed.CheckedChanged
        gColor = System.Drawing.Color.Red
    End Sub

    Private Sub rdoGreen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGreen.CheckedChanged
        gColor = System.Drawing.Color.Green
    End Sub

    Private Sub rdoBlue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBlue.CheckedChanged
        gColor = System.Drawing.Color.Blue
    End Sub

    ''' <summary>
    ''' A scroll bar can only reach Maximum - LargeChange + 1, so the usable top is the picture size
    ''' minus 4. For example, a width of 200 with LargeChange 10 gives Maximum 205 and a top value
    ''' of 196.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Bug: Arbitrary subtraction of 4 to ensure line is not drawn outside of the Picture box on edges!
        hsbWidth.Maximum = picImage.Width + hsbWidth.LargeChange - 1 - 4
        hsbWidth.Minimum = 1
        hsbHeight.Maximum = picImage.Height + hsbHeight.LargeChange - 1 - 4
        hsbHeight.Minimum = 1

        ' Integer division, so a width of 201 starts at 100.
        hsbWidth.Value = picImage.Width \ 2
        hsbHeight.Value = picImage.Height \ 2

        ' Set up the event hookups.
        AddHandler hsbHeight.ValueChanged, AddressOf UpdateImage
        AddHandler hsbWidth.ValueChanged, AddressOf UpdateImage
        AddHandler rdoRed.CheckedChanged, AddressOf UpdateImage
        AddHandler rdoGreen.CheckedChanged, AddressOf UpdateImage
        AddHandler rdoBlue.CheckedChanged, AddressOf UpdateImage

        ' Set red as the default color.
        rdoRed.Checked = True

    End Sub

    Private Sub frmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Refresh repaints the box synchronously, wiping the old rectangle before the new one is
        ' drawn.
        picImage.Refresh()
        cRectangle.Image(picImage)
    End Sub
End Class
