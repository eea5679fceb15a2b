' The drawing modules rest on these geometric routines (cote lines, cross bars, arcs).
Public Class GeometrieTests

    <Fact>
    Public Sub Distance_FromPointToSlopedLine()
        ' Line through (0,0) at 45 degrees, point (2,0): foot (1,-1), distance sqrt(2).
        Assert.Equal(CSng(Math.Sqrt(2)), D_mod_Geometrie.Distance(2, 0, 0, 0, CSng(Math.PI / 4)), 3)
        ' A horizontal line takes its own branch; a vertical one, given as a Single, too.
        Assert.Equal(5.0F, D_mod_Geometrie.Distance(3, 7, 0, 2, 0))
        Assert.Equal(3.0F, D_mod_Geometrie.Distance(3, 7, 0, 2, CSng(Math.PI / 2)), 3)
        Assert.Equal(3.0F, D_mod_Geometrie.Distance(103, 7, 100, 2, CSng(Math.PI / 2)), 3)
    End Sub

    <Fact>
    Public Sub Intersection_HitsSegmentOrSaysWhy()
        Dim xi, yi, inter As Short
        ' A horizontal line through y=5 crosses the vertical segment (10,0)-(10,20) at (10,5).
        D_mod_Geometrie.Intersection(0, 5, 0, 10, 0, 10, 20, xi, yi, inter)
        Assert.Equal(0S, inter)
        Assert.Equal(10S, xi)
        Assert.Equal(5S, yi)
        ' The same line misses a segment that ends above it.
        D_mod_Geometrie.Intersection(0, 5, 0, 10, 10, 10, 20, xi, yi, inter)
        Assert.Equal(-1S, inter)
        ' A line lying on a horizontal segment is reported as collinear.
        D_mod_Geometrie.Intersection(0, 5, 0, 0, 5, 10, 5, xi, yi, inter)
        Assert.Equal(1S, inter)
        ' A vertical line given as a Single crosses the diagonal (0,0)-(100,100) at (50,50).
        D_mod_Geometrie.Intersection(50, 0, CSng(Math.PI / 2), 0, 0, 100, 100, xi, yi, inter)
        Assert.Equal(0S, inter)
        Assert.Equal(50S, yi)
    End Sub

    <Fact>
    Public Sub IntersectionArc_KeepsThePointsOnTheArc()
        Dim x1, y1, x2, y2, inter As Short
        ' The vertical line x=60 cuts the circle r=100 at y=-80 and y=80; only y=80 is on the arc -1.2..-0.3.
        D_mod_Geometrie.IntersectionArc(60, 0, CSng(Math.PI / 2), 0, 0, 100, -1.2F, -0.3F, x1, y1, x2, y2, inter)
        Assert.Equal(1S, inter)
        Assert.Equal({60S, 80S}, {x1, y1})
        ' The horizontal line y=-30 meets the arc 0.2..2.0 near its right end only, at (95,-30).
        D_mod_Geometrie.IntersectionArc(0, -30, 0, 0, 0, 100, 0.2F, 2.0F, x1, y1, x2, y2, inter)
        Assert.Equal(1S, inter)
        Assert.Equal({95S, -30S}, {x1, y1})
    End Sub

End Class
