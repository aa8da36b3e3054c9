' Part of the chart stand-ins (C1Chart.vb, ChartFX.vb): the drawing they share.
Imports System.Collections.Generic
Imports System.Linq

Friend Module LinePlot

    ''' <summary>
    ''' Draws the axes and each series as a line through its points, X across and Y up, scaled to
    ''' the range of all the points given.
    ''' </summary>
    Friend Sub Draw(ByVal g As Graphics, ByVal area As Rectangle, ByVal series As IEnumerable(Of PointF()))
        g.DrawLines(Pens.Black, {New Point(area.Left, area.Top), New Point(area.Left, area.Bottom), New Point(area.Right, area.Bottom)})
        Dim all As PointF() = series.SelectMany(Function(s) s).ToArray()
        If all.Length = 0 Then Return
        Dim minX As Single = all.Min(Function(p) p.X), maxX As Single = all.Max(Function(p) p.X)
        Dim minY As Single = all.Min(Function(p) p.Y), maxY As Single = all.Max(Function(p) p.Y)
        If maxX = minX Then maxX = minX + 1
        If maxY = minY Then maxY = minY + 1
        For Each points As PointF() In series
            If points.Length < 2 Then Continue For
            Dim scaled As PointF() = points.Select(Function(p) New PointF(area.Left + (p.X - minX) / (maxX - minX) * area.Width,
                                                                          area.Bottom - (p.Y - minY) / (maxY - minY) * area.Height)).ToArray()
            g.DrawLines(Pens.Blue, scaled)
        Next
    End Sub

End Module
