Imports System.Collections.Generic
Imports System.IO

''' <summary>
''' xUnit builds a new instance for each test and calls Dispose after it, so every test gets its own
''' game form and its own snapshot of the graph folder.
''' </summary>
Public Class ResultsTests
    Implements IDisposable

    Private ReadOnly Hay As HayGame.frmHay = Game.Start()
    ''' <summary>
    ''' The files already in the graph folder are recorded here so that Dispose deletes only the
    ''' pictures this test made. If the folder is missing, the snapshot is empty.
    ''' </summary>
    Private ReadOnly GraphsBefore As String() = If(Directory.Exists(GraphFolder), Directory.GetFiles(GraphFolder), {})

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray copies the list first, because disposing a form removes it from OpenForms while
        ' the loop is still walking it.
        For Each graph As HayGame.frmGraph In Application.OpenForms.OfType(Of HayGame.frmGraph)().ToArray()
            graph.Dispose()
        Next
        Hay.Dispose()
        For Each made As String In Directory.GetFiles(GraphFolder).Except(GraphsBefore)
            File.Delete(made)
        Next
    End Sub

    ''' <summary>
    ''' Returns the first unused name, counting from 0. For example, if Graph 0 and Graph 1 exist,
    ''' it returns Graph 2. It must be called before the save that would take that name.
    ''' </summary>
    Private Function NextGraphFile() As String
        Dim count As Integer = 0
        While File.Exists(Path.Combine(GraphFolder, "Graph " & count & ".png"))
            count += 1
        End While
        Return Path.Combine(GraphFolder, "Graph " & count & ".png")
    End Function

    ''' <summary>
    ''' Single fails the test unless the chart yields exactly one array of points.
    ''' </summary>
    Private Shared Function Series(ByVal chart As C1.Win.C1Chart.C1Chart) As PointF()
        Return chart.ChartGroups(0).ChartData.SeriesList.Points().Single()
    End Function

    <Fact>
    Public Sub YearEndShowsTheResultsAndSavesTheirPicture()
        ' The name is worked out before the year is played, because the year end saves its picture
        ' under it.
        Dim expectedFile As String = NextGraphFile()
        Dim messages As List(Of String) = Game.PlayYear(Hay).Messages
        Assert.Equal(2, messages.Count)
        Assert.Equal("You have reached the end of the year. Congratulations!", messages(0))
        Assert.Contains(expectedFile, messages(1))
        Assert.True(File.Exists(expectedFile))
        Assert.Equal(GraphFolder & "/", Game.Opened())
        Assert.False(Hay.KryptonButton1.Enabled)
        Assert.True(Hay.ResultsToolStripMenuItem.Enabled AndAlso Hay.InsightsToolStripMenuItem.Enabled)

        ' Single also checks that exactly one graph window is open.
        Dim graph As HayGame.frmGraph = Application.OpenForms.OfType(Of HayGame.frmGraph)().Single()
        Assert.Equal("Total Cost is $4170", graph.KryptonLabel1.Text)
        ' The 52 played weeks: storage falls by 4 a week from week 5, orders stay 4, the cost adds
        ' up to the total and demand rises to 8 in week 5.
        Assert.All({graph.C1Chart1, graph.C1Chart2, graph.C1Chart3, graph.C1Chart4}, Sub(chart) Assert.Equal(52, Series(chart).Length))
        Dim storage As PointF() = Series(graph.C1Chart1)
        ' Storage holds at 12 through week 4 and then falls by 4 a week, so week 52 is 12 - 4 ×
        ' (52 - 4) = -180.
        Assert.Equal({New PointF(1, 12), New PointF(4, 12), New PointF(5, 8), New PointF(52, -180)}, {storage(0), storage(3), storage(4), storage(51)})
        Assert.All(Series(graph.C1Chart2), Sub(point) Assert.Equal(4, point.Y))
        ' The cost series is a running total: 6 in week 1, ending at the 4170 the label shows.
        Assert.Equal({New PointF(1, 6), New PointF(52, 4170)}, {Series(graph.C1Chart3).First(), Series(graph.C1Chart3).Last()})
        ' Skip(3).Take(2) picks weeks 4 and 5, where demand goes from 4 to 8.
        Assert.Equal({4.0F, 8}, Series(graph.C1Chart4).Skip(3).Take(2).Select(Function(point) point.Y))

        Hay.InsightsToolStripMenuItem.PerformClick()
        Assert.Equal(ProgramFolder & "/Hay game insights.pdf", Game.Opened())

        Hay.NewGameToolStripMenuItem.PerformClick()
        Assert.Equal("Week: 0 of 52", Hay.Label1.Text)
        Assert.True(Hay.KryptonButton1.Enabled)
    End Sub

    <Fact>
    Public Sub SaveWritesTheNextGraphFileWithThePictureOfTheWindow()
        Game.PlayYear(Hay)
        Dim graph As HayGame.frmGraph = Application.OpenForms.OfType(Of HayGame.frmGraph)().Single()
        ' The year end has already saved one picture, so this save must take the next number.
        Dim expectedFile As String = NextGraphFile()
        Using New DialogWatcher
            graph.KryptonButton1.PerformClick()
        End Using
        Using picture As New Bitmap(expectedFile)
            Assert.Equal(graph.ClientSize, picture.Size)
            Dim colours As New HashSet(Of Integer)
            ' Every third pixel in each direction is sampled. Colours are compared as ARGB
            ' integers.
            For x As Integer = 0 To picture.Width - 1 Step 3
                For y As Integer = 0 To picture.Height - 1 Step 3
                    colours.Add(picture.GetPixel(x, y).ToArgb())
                Next
            Next
            ' The charts' white and their blue lines are there.
            Assert.Contains(Color.White.ToArgb(), colours)
            Assert.Contains(Color.Blue.ToArgb(), colours)
        End Using
        Assert.True(graph.KryptonButton1.Visible)

        graph.Width = 1200
        ' DoEvents lets the resize handlers lay out the window before the positions are read.
        Application.DoEvents()
        ' With a width of 1200, the splitter sits at (1200 - 15) \ 2 = 592.
        Assert.Equal((1200 - 15) \ 2, graph.KryptonSplitContainer3.SplitterDistance)
        Assert.Equal(1200 - CInt(1.1 * graph.KryptonButton1.Width), graph.KryptonButton3.Left)

        graph.KryptonButton3.PerformClick()
        Assert.False(graph.Visible)
    End Sub

End Class
