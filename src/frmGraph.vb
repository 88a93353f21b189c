''' <summary>
''' Plots live readings from the main form's mData on a scrolling chart with two series. Series 0,
''' on the first Y axis, shows position or encoder RPM as chosen by mData.IsPosition. Series 1, on
''' the second Y axis, shows velocity. The constructor builds the chart once, and Button1 then
''' starts or stops Timer1. Each tick adds one point to each series at a shared X that grows by 0.1,
''' and ResetChart clears both series and rewinds that X.
''' </summary>
Public Class frmGraph

    ''' <summary>
    ''' One-element buffers passed to AddPoints on each tick; NewPosition(0).X also holds the
    ''' running X, which both series share and ResetChart rewinds.
    ''' </summary>
    Private NewPosition(0) As Arction.LightningChartBasic.SeriesPoint
    Private NewVelocity(0) As Arction.LightningChartBasic.SeriesPoint

    Private Sub frmGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Restores the main form's button caption and disposes this form directly.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.btnShowGraph.Text = "Show Graph"
        LightningChartBasic1 = Nothing
        Dispose()
    End Sub

    Private Sub frmGraph_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain.btnShowGraph.Text = "Show Graph"
        LightningChartBasic1 = Nothing
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because InitializeChart uses the LightningChartBasic1
        ' created there.
        InitializeChart()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub InitializeChart()
        ' The two series are bound to different Y axes, so position or RPM and velocity scale
        ' separately; only YAxes(0) gets a range below.
        Dim pointLineSeries1 As New Arction.LightningChartBasic.Series.PointLineSeries(LightningChartBasic1, LightningChartBasic1.YAxes(0))
        Dim pointLineSeries2 As New Arction.LightningChartBasic.Series.PointLineSeries(LightningChartBasic1, LightningChartBasic1.YAxes(1))
    
        LightningChartBasic1.BeginUpdate()
        LightningChartBasic1.Dock = DockStyle.Fill
        ' Clearing before the Adds keeps the new series at indices 0 and 1, which the rest of the
        ' form uses.
        LightningChartBasic1.PointLineSeries.Clear()

        LightningChartBasic1.Name = "PointLineSeries chart"

        LightningChartBasic1.LegendBox.Visible = False

        ' A 40-unit window, which at 0.1 per tick spans 400 ticks.
        LightningChartBasic1.XAxis.SetRange(0, 40)

        ' Every point is kept until ResetChart clears the series.
        LightningChartBasic1.DropOldSeriesData = False

        'Add the series to the PointLineSeries collection
        LightningChartBasic1.PointLineSeries.Add(pointLineSeries1)
        LightningChartBasic1.PointLineSeries.Add(pointLineSeries2)

        'Change series appearances
        LightningChartBasic1.PointLineSeries(0).LineStyle.Color = Color.Blue
        LightningChartBasic1.PointLineSeries(1).LineStyle.Color = Color.Tomato

        LightningChartBasic1.PointLineSeries(0).LineStyle.AntiAliasing = False
        LightningChartBasic1.PointLineSeries(1).LineStyle.AntiAliasing = False

        LightningChartBasic1.PointLineSeries(0).LineStyle.Width = 1
        LightningChartBasic1.PointLineSeries(1).LineStyle.Width = 1

        pointLineSeries1.PointsVisible = False


        ' The title and range set here match what the tick plots only while IsPosition keeps this
        ' value.
        If frmMain.mData.IsPosition = True Then
            LightningChartBasic1.YAxes(0).Title.Text = "Position"
            LightningChartBasic1.YAxes(0).Maximum = 100000
            LightningChartBasic1.YAxes(0).Minimum = -100000
        Else
            LightningChartBasic1.YAxes(0).Title.Text = "RPM"
            LightningChartBasic1.YAxes(0).Maximum = 500
            LightningChartBasic1.YAxes(0).Minimum = 0
        End If

        LightningChartBasic1.EndUpdate()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Timer1.Enabled Then
            Timer1.Enabled = False
            Button1.Text = "Start"
        Else
            Timer1.Enabled = True
            Button1.Text = "Stop"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If frmMain.mData.IsPosition = True Then
            NewPosition(0).Y = frmMain.mData.Position
        Else
            NewPosition(0).Y = frmMain.mData.EncRPM
        End If

        ' Starting from 0, the third tick plots at X = 0.3, and velocity reuses that X so both
        ' traces stay aligned.
        NewPosition(0).X = NewPosition(0).X + 0.1

        NewVelocity(0).Y = frmMain.mData.Velocity
        NewVelocity(0).X = NewPosition(0).X

        'Add new graph data
        LightningChartBasic1.BeginUpdate()

        ' Scrolls to the newest X so the view follows the data once it passes 40.
        LightningChartBasic1.XAxis.ScrollPosition = NewPosition(0).X
        LightningChartBasic1.PointLineSeries(0).AddPoints(NewPosition, False)
        LightningChartBasic1.PointLineSeries(1).AddPoints(NewVelocity, False)
        LightningChartBasic1.EndUpdate()
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ResetChart()
    End Sub

    Private Sub ResetChart()
        LightningChartBasic1.PointLineSeries(0).Clear()
        LightningChartBasic1.PointLineSeries(1).Clear()

        ' After this, the next tick plots at X = 0.1 again, on the emptied series.
        NewPosition(0).X = 0
        LightningChartBasic1.XAxis.ScrollPosition = NewPosition(0).X
    End Sub
End Class
