' Stand-in for the commercial LightningChartBasic chart control (Arction), which no package
' registry serves. It holds only what the graph window uses and draws each PointLineSeries as a
' plain line in its colour, scaled to the X range and to its Y axis; it is not the real renderer.

Public Enum YAxesLayout
    ''' <summary>
    ''' Paints each series by mapping its points linearly from the X axis range and from that
    ''' series' own Y axis range onto the rectangle inside GraphMargins, clamping the Y fraction to
    ''' -1..2 of the plot height and clipping to the rectangle. A series is skipped when it has
    ''' under two points or its Y range has zero width, and nothing at all is drawn when the X range
    ''' has zero width or the rectangle is empty. AddPoints, Clear and EndUpdate only invalidate the
    ''' control, and BeginUpdate does nothing. Apart from GraphMargins, XAxis, YAxes and
    ''' PointLineSeries, the chart's properties are holders that painting never reads.
    ''' </summary>
    Layered
End Enum

Public Class AutoYFit
End Class

Public Class Fill
End Class

Public Class LegendBox
    Public Property Visible As Boolean = True
End Class

Public Class LineSeriesCursor
End Class

Public Class ScrollBar
End Class

Public Class LineStyle
    Public Property Color As Color = Color.Black
    Public Property AntiAliasing As Boolean
    Public Property Width As Single = 1
End Class

Public Structure SeriesPoint
    Public X As Double
    Public Y As Double
End Structure

Namespace Titles
    Public Class ChartTitle
        Public Property Text As String = ""
    End Class
End Namespace

Namespace EventMarkers
    Public Class ChartEventMarker
    End Class
End Namespace

Namespace Axes
    Public Class AxisX
        Public Property Minimum As Double
        Public Property Maximum As Double = 10

        Public Sub SetRange(ByVal minimum As Double, ByVal maximum As Double)
            Me.Minimum = minimum
            Me.Maximum = maximum
        End Sub

        ''' <summary>
        ''' Moves the shown range, keeping its width, just far enough that the value is in view.
        ''' </summary>
        Public Property ScrollPosition As Double
            Get
                Return Maximum
            End Get
            Set(ByVal value As Double)
                Dim shift As Double = 0
                If value > Maximum Then shift = value - Maximum
                If value < Minimum Then shift = value - Minimum
                Minimum += shift
                Maximum += shift
            End Set
        End Property
    End Class

    Public Class AxisY
        Public Property Minimum As Double
        Public Property Maximum As Double = 10
        Public Property Title As New Titles.ChartTitle
    End Class
End Namespace

Namespace Series
    Public Class Band
    End Class

    Public Class BarSeries
    End Class

    Public Class ConstantLine
    End Class

    Public Class FreeformPointLineSeries
    End Class

    Public Class PointLineSeries
        Private ReadOnly Chart As LightningChartBasic
        Public ReadOnly AxisY As Axes.AxisY
        Public ReadOnly Points As New List(Of SeriesPoint)
        Public Property LineStyle As New LineStyle
        Public Property PointsVisible As Boolean = True

        Public Sub New(ByVal chart As LightningChartBasic, ByVal axisY As Axes.AxisY)
            Me.Chart = chart
            Me.AxisY = axisY
        End Sub

        Public Sub AddPoints(ByVal points() As SeriesPoint, ByVal invalidateChart As Boolean)
            Me.Points.AddRange(points)
            Chart.Invalidate()
        End Sub

        Public Sub Clear()
            Points.Clear()
            Chart.Invalidate()
        End Sub
    End Class
End Namespace

Public Class LightningChartBasic
    Inherits Control

    ' The designer hands Nothing for each of these when its resources lack them, so the setters
    ' keep the chart's own objects then.
    Private _XAxis As New Axes.AxisX
    Private _YAxes As New List(Of Axes.AxisY) From {New Axes.AxisY, New Axes.AxisY}
    Private _LegendBox As New LegendBox
    Private _Title As New Titles.ChartTitle
    Private _PointLineSeries As New List(Of Series.PointLineSeries)

    Public Sub New()
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub

    Public Property AllowPan As Boolean
    Public Property AllowZoom As Boolean
    Public Property AntiAliasLevel As UInteger
    Public Property AutoShrinkYAxesGap As Boolean
    Public Property AutoYFit As AutoYFit
    Public Property Background As Fill
    Public Property Bands As List(Of Series.Band)
    Public Property BarSeries As List(Of Series.BarSeries)
    Public Property ChartEventMarkers As List(Of EventMarkers.ChartEventMarker)
    Public Property ConstantLines As List(Of Series.ConstantLine)
    Public Property DropOldEventMarkers As Boolean
    Public Property DropOldSeriesData As Boolean
    Public Property FreeformPointLineSeries As List(Of Series.FreeformPointLineSeries)
    Public Property GraphBackground As Fill
    Public Property GraphMargins As Padding
    Public Property LineSeriesCursors As List(Of LineSeriesCursor)
    Public Property MouseInteraction As Boolean
    Public Property RaiseEventsAfterDraw As Boolean
    Public Property ScrollBars As List(Of ScrollBar)
    Public Property StackedYAxesGap As Integer
    Public Property ThrowChartExceptions As Boolean
    Public Property YAxesLayout As YAxesLayout
    Public Property ZoomFactor As Double
    Public Property ZoomRectLine As LineStyle

    Public Property XAxis As Axes.AxisX
        Get
            Return _XAxis
        End Get
        Set(ByVal value As Axes.AxisX)
            If value IsNot Nothing Then _XAxis = value
        End Set
    End Property

    Public Property YAxes As List(Of Axes.AxisY)
        Get
            Return _YAxes
        End Get
        Set(ByVal value As List(Of Axes.AxisY))
            If value IsNot Nothing Then _YAxes = value
        End Set
    End Property

    Public Property LegendBox As LegendBox
        Get
            Return _LegendBox
        End Get
        Set(ByVal value As LegendBox)
            If value IsNot Nothing Then _LegendBox = value
        End Set
    End Property

    Public Property Title As Titles.ChartTitle
        Get
            Return _Title
        End Get
        Set(ByVal value As Titles.ChartTitle)
            If value IsNot Nothing Then _Title = value
        End Set
    End Property

    Public Property PointLineSeries As List(Of Series.PointLineSeries)
        Get
            Return _PointLineSeries
        End Get
        Set(ByVal value As List(Of Series.PointLineSeries))
            If value IsNot Nothing Then _PointLineSeries = value
        End Set
    End Property

    Public Sub BeginUpdate()
    End Sub

    Public Sub EndUpdate()
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim plot As New Rectangle(GraphMargins.Left, GraphMargins.Top, Width - GraphMargins.Horizontal, Height - GraphMargins.Vertical)
        If plot.Width <= 0 OrElse plot.Height <= 0 OrElse XAxis.Maximum = XAxis.Minimum Then Exit Sub
        e.Graphics.DrawRectangle(Pens.Black, plot)
        If YAxes.Count > 0 Then e.Graphics.DrawString(YAxes(0).Title.Text, Font, Brushes.Black, 2, plot.Top)
        e.Graphics.SetClip(plot)
        For Each s As Series.PointLineSeries In PointLineSeries
            If s.Points.Count < 2 OrElse s.AxisY.Maximum = s.AxisY.Minimum Then Continue For
            Dim line As PointF() = s.Points.Select(Function(p) New PointF(
                CSng(plot.Left + (p.X - XAxis.Minimum) / (XAxis.Maximum - XAxis.Minimum) * plot.Width),
                CSng(plot.Bottom - Math.Max(-1, Math.Min(2, (p.Y - s.AxisY.Minimum) / (s.AxisY.Maximum - s.AxisY.Minimum))) * plot.Height))).ToArray()
            Using pen As New Pen(s.LineStyle.Color, s.LineStyle.Width)
                e.Graphics.DrawLines(pen, line)
            End Using
        Next
    End Sub
End Class
