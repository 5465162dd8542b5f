' The jobs of the window, driven through frmMain as the program builds it. The rectangle is drawn
' through CreateGraphics, so its colour is read back from the screen.
Public Class frmMainTests

    ''' <summary>
    ''' Returns a window that is already on screen and painted, ready for pixel reads; each test
    ''' disposes it through Using.
    ''' </summary>
    Private Shared Function Shown() As Week03A.frmMain
        Dim frm As New Week03A.frmMain
        frm.Show()
        Pump()
        Return frm
    End Function

    ' The X server maps and exposes a window a little after Show or Hide returns.
    Private Shared Sub Pump()
        Dim stopAt As Date = Now.AddMilliseconds(300)
        Do While Now < stopAt
            ' DoEvents runs queued paint and change messages on the test thread so the window
            ' catches up before any assert.
            Application.DoEvents()
        Loop
    End Sub

    Private Shared Function PixelAt(ByVal c As Control, ByVal x As Integer, ByVal y As Integer) As Integer
        Using bmp As New Bitmap(1, 1), gfx As Graphics = Graphics.FromImage(bmp)
            ' Reads one screen pixel at a point relative to the control, so the window must be
            ' visible and uncovered; the ARGB integer compares exactly with Color.ToArgb.
            gfx.CopyFromScreen(c.PointToScreen(New Point(x, y)), Point.Empty, New Size(1, 1))
            Return bmp.GetPixel(0, 0).ToArgb()
        End Using
    End Function

    ' The rectangle fills from (1, 1) to its width and height, and not one pixel further.
    Private Shared Sub AssertDrawn(ByVal frm As Week03A.frmMain, ByVal col As Color)
        ' The scroll bar values are the rectangle's size in pixels: with a width of 100, pixel 100
        ' is filled and pixel 101 shows the background.
        Dim w As Integer = frm.hsbWidth.Value, h As Integer = frm.hsbHeight.Value
        Assert.Equal(col.ToArgb(), PixelAt(frm.picImage, 1, 1))
        Assert.Equal(col.ToArgb(), PixelAt(frm.picImage, w, h))
        Assert.Equal(SystemColors.Control.ToArgb(), PixelAt(frm.picImage, w + 1, 1))
        Assert.Equal(SystemColors.Control.ToArgb(), PixelAt(frm.picImage, 1, h + 1))
    End Sub

    Private Shared Sub AssertShown(ByVal frm As Week03A.frmMain)
        Dim w As Integer = frm.hsbWidth.Value, h As Integer = frm.hsbHeight.Value
        Assert.Equal(w.ToString(), frm.lblWidth.Text)
        Assert.Equal(h.ToString(), frm.lblHeight.Text)
        ' Labels hold plain integer text, so a width of 50 and a height of 30 show "1500" and
        ' "160".
        Assert.Equal((w * h).ToString(), frm.lblArea.Text)
        Assert.Equal((2 * (w + h)).ToString(), frm.lblPerimeter.Text)
    End Sub

    <Fact>
    Public Sub Start_ShowsHalfSizeRedRectangle()
        Using frm As Week03A.frmMain = Shown()
            Assert.Equal("CIS206 - Week 3 Assignment", frm.Text)
            For Each pair In {Tuple.Create(frm.hsbWidth, frm.picImage.Width), Tuple.Create(frm.hsbHeight, frm.picImage.Height)}
                Dim bar As HScrollBar = pair.Item1
                Assert.Equal(1, bar.Minimum)
                ' Maximum minus LargeChange plus 1 is the highest value scrolling can reach; for a
                ' 200 pixel picture box that is 196, and the start value is 100.
                Assert.Equal(pair.Item2 - 4, bar.Maximum - bar.LargeChange + 1)
                Assert.Equal(pair.Item2 \ 2, bar.Value)
            Next
            Assert.True(frm.rdoRed.Checked)
            AssertShown(frm)
            AssertDrawn(frm, Color.Red)
        End Using
    End Sub

    <Fact>
    Public Sub WidthAndHeight_RedrawAndRecompute()
        Using frm As Week03A.frmMain = Shown()
            ' Assigning Value alone must update the labels and redraw, with no other call.
            frm.hsbWidth.Value += 10
            AssertShown(frm)
            AssertDrawn(frm, Color.Red)
            frm.hsbHeight.Value -= 10
            AssertShown(frm)
            AssertDrawn(frm, Color.Red)
        End Using
    End Sub

    <Fact>
    Public Sub Colour_RedrawsAtOnce()
        Using frm As Week03A.frmMain = Shown()
            frm.rdoGreen.Checked = True
            AssertDrawn(frm, Color.Green)
            frm.rdoBlue.Checked = True
            AssertDrawn(frm, Color.Blue)
            frm.rdoRed.Checked = True
            AssertDrawn(frm, Color.Red)
        End Using
    End Sub

    <Fact>
    Public Sub Repaint_DrawsTheRectangleAgain()
        Using frm As Week03A.frmMain = Shown()
            frm.rdoBlue.Checked = True
            ' Hiding and showing again wipes what CreateGraphics drew, so only the repaint path
            ' can bring back the blue rectangle.
            frm.Hide()
            Pump()
            frm.Show()
            Pump()
            AssertDrawn(frm, Color.Blue)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindowAndEndsTheRun()
        Dim frm As New Week03A.frmMain
        ' The click runs inside Application.Run's loop; Run returns once the form closes, and
        ' IsDisposed then shows it was closed.
        AddHandler frm.Shown, Sub() frm.btnExit.PerformClick()
        Application.Run(frm)
        Assert.True(frm.IsDisposed)
    End Sub

End Class
