' Stand-in for the SoftwareFX.ChartFX.Lite library (Chart FX Lite), which no registry here serves.
' It holds only the members that the earlier screens HayGame.Chart and Hay_game.Chart use: the
' values given between OpenData and CloseData, painted as lines with the axis titles.
Imports System.Collections.Generic
Imports System.Drawing.Drawing2D
Imports System.Linq

Namespace SoftwareFX.ChartFX.Lite

    Public Enum Gallery
        Lines
    End Enum

    Public Enum BorderType
        Raised
        _3D
    End Enum

    Public Enum AxisFormat
        Number
        Currency
    End Enum

    Public Enum COD
        Values
    End Enum

    Public Class DefaultBorder
        Public ReadOnly Type As BorderType
        Public ReadOnly Color As Color

        Public Sub New(ByVal type As BorderType, ByVal color As Color)
            Me.Type = type
            Me.Color = color
        End Sub
    End Class

    Public Class AxisTitle
        Public Text As String = ""
    End Class

    Public Class AxisGrid
        Public Style As DashStyle
        Public Color As Color
    End Class

    Public Class ValueFormat
        Public Decimals As Integer
        Public Format As AxisFormat
    End Class

    Public Class Axis
        Public Min As Double
        Public Max As Double
        Public Gridlines As Boolean
        Public ReadOnly Title As New AxisTitle
        Public ReadOnly Grid As New AxisGrid
        Public ReadOnly LabelsFormat As New ValueFormat
    End Class

    Public Class Chart
        Inherits Control

        Public Gallery As Gallery
        Public NSeries As Integer
        Public NValues As Integer
        Public Chart3D As Boolean
        Public ToolBar As Boolean
        Public BorderObject As DefaultBorder
        Public ReadOnly AxisX As New Axis
        Public ReadOnly AxisY As New Axis
        Private ReadOnly Values As New List(Of List(Of Double))

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ''' <summary>Starts new data: nSeries series of nValues values, all 0.</summary>
        Public Sub OpenData(ByVal kind As COD, ByVal nSeries As Integer, ByVal nValues As Integer)
            Values.Clear()
            For s As Integer = 1 To nSeries
                Values.Add(Enumerable.Repeat(0.0, nValues).ToList())
            Next
        End Sub

        ''' <summary>Writing past the last value extends the series.</summary>
        Public Property Value(ByVal series As Integer, ByVal point As Integer) As Double
            Get
                Return Values(series)(point)
            End Get
            Set(ByVal value As Double)
                While Values(series).Count <= point
                    Values(series).Add(0)
                End While
                Values(series)(point) = value
            End Set
        End Property

        Public Sub CloseData(ByVal kind As COD)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim lineHeight As Integer = Font.Height
            Dim area As New Rectangle(lineHeight * 2, 10, Width - lineHeight * 2 - 10, Height - lineHeight * 2 - 20)
            Using centred As New StringFormat With {.Alignment = StringAlignment.Center}
                g.DrawString(AxisX.Title.Text, Font, Brushes.Black, New RectangleF(area.Left, area.Bottom + 5, area.Width, lineHeight), centred)
                g.TranslateTransform(0, area.Bottom)
                g.RotateTransform(-90)
                g.DrawString(AxisY.Title.Text, Font, Brushes.Black, New RectangleF(0, 5, area.Height, lineHeight), centred)
                g.ResetTransform()
            End Using
            ' Gallery, Chart3D, ToolBar, BorderObject and the axes' Min, Max, Gridlines and
            ' LabelsFormat are kept but never used here: the stub draws bare lines scaled to the
            ' data with no value labels, while Chart FX applies these settings and labels its
            ' axes.
            LinePlot.Draw(g, area, Values.Select(Function(s) s.Select(Function(v, i) New PointF(i, CSng(v))).ToArray()))
        End Sub
    End Class

End Namespace
