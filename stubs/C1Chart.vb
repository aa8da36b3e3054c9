' Stand-in for the C1.Win.C1Chart library (ComponentOne's C1Chart control), which no registry here
' serves. It holds only the members that frmGraph, frmGraphOld and frmHayOld use: the series of
' chart group 0, painted as lines of their points on the control's BackColor inside its border.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Linq

Namespace C1.Win.C1Chart

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly ChartGroups As ChartGroup() = {New ChartGroup(Me)}
        ''' <summary>The designer's saved chart settings, kept as given.</summary>
        Public PropBag As String
        Private m_BorderStyle As BorderStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property BorderStyle() As BorderStyle
            Get
                Return m_BorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                m_BorderStyle = value
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If m_BorderStyle = BorderStyle.Fixed3D Then
                ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
            ElseIf m_BorderStyle = BorderStyle.FixedSingle Then
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, ForeColor, ButtonBorderStyle.Solid)
            End If
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-20, -20)
            ' Only group 0's series are drawn, as plain lines scaled to the data between bare
            ' axes, whatever chart type, axis settings and PropBag the designer saved; C1Chart
            ' applies those settings and labels its axes.
            LinePlot.Draw(e.Graphics, area, ChartGroups(0).ChartData.SeriesList.Points())
        End Sub
    End Class

    Public Class ChartGroup
        Public ReadOnly ChartData As ChartData

        Friend Sub New(ByVal chart As Control)
            ChartData = New ChartData(chart)
        End Sub
    End Class

    Public Class ChartData
        Public ReadOnly SeriesList As ChartDataSeriesCollection

        Friend Sub New(ByVal chart As Control)
            SeriesList = New ChartDataSeriesCollection(chart)
        End Sub
    End Class

    Public Class ChartDataSeriesCollection
        Private ReadOnly Chart As Control
        Private ReadOnly Series As New List(Of ChartDataSeries)

        Friend Sub New(ByVal chart As Control)
            Me.Chart = chart
        End Sub

        Public Sub Clear()
            Series.Clear()
            Chart.Invalidate()
        End Sub

        Public Function AddNewSeries() As ChartDataSeries
            Dim added As New ChartDataSeries(Chart)
            Series.Add(added)
            Chart.Invalidate()
            Return added
        End Function

        Friend Function Points() As IEnumerable(Of PointF())
            Return Series.Select(Function(s) s.Points.ToArray()).ToArray()
        End Function
    End Class

    ''' <summary>One line of points; writing past its length extends it.</summary>
    Public Class ChartDataSeries
        Private ReadOnly Chart As Control
        Friend ReadOnly Points As New List(Of PointF)
        Public ReadOnly PointData As PointData

        Friend Sub New(ByVal chart As Control)
            Me.Chart = chart
            PointData = New PointData(Me)
        End Sub

        Friend Sub Resize(ByVal length As Integer)
            If length < Points.Count Then Points.RemoveRange(length, Points.Count - length)
            While Points.Count < length
                Points.Add(New PointF(Points.Count, 0))
            End While
            Chart.Invalidate()
        End Sub

        Public Property X(ByVal index As Integer) As Single
            Get
                Return Points(index).X
            End Get
            Set(ByVal value As Single)
                If index >= Points.Count Then Resize(index + 1)
                Points(index) = New PointF(value, Points(index).Y)
                Chart.Invalidate()
            End Set
        End Property

        Public Property Y(ByVal index As Integer) As Single
            Get
                Return Points(index).Y
            End Get
            Set(ByVal value As Single)
                If index >= Points.Count Then Resize(index + 1)
                Points(index) = New PointF(Points(index).X, value)
                Chart.Invalidate()
            End Set
        End Property
    End Class

    Public Class PointData
        Private ReadOnly Series As ChartDataSeries

        Friend Sub New(ByVal series As ChartDataSeries)
            Me.Series = series
        End Sub

        Public Property Length() As Integer
            Get
                Return Series.Points.Count
            End Get
            Set(ByVal value As Integer)
                Series.Resize(value)
            End Set
        End Property
    End Class

End Namespace
