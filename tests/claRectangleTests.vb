''' <summary>
''' Tests the rectangle class: a default instance is a unit square with area 1 and perimeter 4, and
''' the two-argument constructor sets both sides. Each later change to a side recomputes the
''' results, so 10 by 84 gives 840 and 188, and 10 by 5 gives 50 and 30.
''' </summary>
Public Class claRectangleTests

    <Fact>
    Public Sub Dimensions_RecomputeAreaAndPerimeter()
        Dim rect As New Week03A.claRectangle
        Assert.Equal(1D, rect.Area)
        Assert.Equal(4D, rect.Perimeter)

        ' Height comes before width.
        rect = New Week03A.claRectangle(52, 84)
        Assert.Equal(52D, rect.Height)
        Assert.Equal(84D, rect.Width)
        Assert.Equal(4368D, rect.Area)
        Assert.Equal(272D, rect.Perimeter)

        rect.Height = 10
        Assert.Equal(840D, rect.Area)
        Assert.Equal(188D, rect.Perimeter)
        rect.Width = 5
        Assert.Equal(50D, rect.Area)
        Assert.Equal(30D, rect.Perimeter)
    End Sub

End Class
