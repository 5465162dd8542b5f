''' <summary>
''' Area and perimeter are cached and recomputed whenever a dimension changes, so the getters never
''' go stale.
''' </summary>
Public Class claRectangle

    ' Standard variable to hold height.
    Private gdecHeight As Decimal

    ' Standard variable to hold width.
    Private gdecWidth As Decimal

    ' Standard variable to hold area.
    Private gdecArea As Decimal

    ' Standard variable to hold perimeter.
    Private gdecPerimeter As Decimal

    ' Standard variable to hold colour.
    Private gcolColor As System.Drawing.Color = Color.Red

    ''' <summary>
    ''' A new rectangle is 1 by 1, giving an area of 1 and a perimeter of 4.
    ''' </summary>
    Public Sub New()
        SetDimensions(1, 1)
    End Sub

    ' Overload the instantiation of the class.
    Public Sub New(ByVal decHeight As Decimal, ByVal decWidth As Decimal)
        ' Height comes before width in the argument order.
        SetDimensions(decHeight, decWidth)
    End Sub

    ' Set the dimensions, then calculate accordingly.
    Private Sub SetDimensions(ByVal decHeight As Decimal, ByVal decWidth As Decimal)
        gdecWidth = decWidth
        gdecHeight = decHeight
        ReCalc()
    End Sub

    ' Perform the calculations.
    Private Sub ReCalc()
        ' For 84 by 52, the area is 4368 and the perimeter is 272.
        gdecArea = gdecHeight * gdecWidth
        gdecPerimeter = 2 * gdecHeight + 2 * gdecWidth
    End Sub


    ' Implement the Height Property.
    Public Property Height() As Decimal
        Get
            Height = gdecHeight
        End Get
        Set(ByVal Value As Decimal)
            gdecHeight = Value
            ReCalc()
        End Set
    End Property

    ' Implement the Width Property.
    Public Property Width() As Decimal
        Get
            Width = gdecWidth
        End Get
        Set(ByVal Value As Decimal)
            gdecWidth = Value
            ReCalc()
        End Set
    End Property

    ' Implement the Area Property.
    Public ReadOnly Property Area() As Decimal
        Get
            Area = gdecArea
        End Get
    End Property

    ' Implement the Perimeter Property.
    Public ReadOnly Property Perimeter() As Decimal
        Get
            Perimeter = gdecPerimeter
        End Get
    End Property

    ' Set the ImageColor
    Public WriteOnly Property ImageColor() As System.Drawing.Color
        Set(ByVal Value As System.Drawing.Color)
            gcolColor = Value
        End Set
    End Property

    ' Repaint image in the appropriate picture box.
    Public Function Image(ByVal p As Control)

        Dim gfx As System.Drawing.Graphics
        Dim GroupPen As Pen = New Pen(Color.Aqua)
        Dim GroupBrush As New SolidBrush(gcolColor)

        ' Drawing through CreateGraphics is not kept, and the control's next repaint erases it,
        ' which is why the form redraws on Paint. Clear removes the previous rectangle first.
        gfx = p.CreateGraphics
        gfx.Clear(System.Drawing.SystemColors.Control)
        gfx.FillRectangle(GroupBrush, 1.0F, 1.0F, gdecWidth, gdecHeight)

        ' Release the drawing objects, so GDI handles do not pile up on every redraw.
        gfx.Dispose()
        GroupPen.Dispose()
        GroupBrush.Dispose()

    End Function

End Class
