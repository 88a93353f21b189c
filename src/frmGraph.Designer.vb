<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraph
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.LightningChartBasic1 = New Arction.LightningChartBasic.LightningChartBasic()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.LightningChartBasic1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LightningChartBasic1
        '
        Me.LightningChartBasic1.AllowPan = True
        Me.LightningChartBasic1.AllowZoom = True
        Me.LightningChartBasic1.AntiAliasLevel = CType(2, UInteger)
        Me.LightningChartBasic1.AutoShrinkYAxesGap = True
        Me.LightningChartBasic1.AutoYFit = CType(resources.GetObject("LightningChartBasic1.AutoYFit"), Arction.LightningChartBasic.AutoYFit)
        Me.LightningChartBasic1.BackColor = System.Drawing.Color.LightGray
        Me.LightningChartBasic1.Background = CType(resources.GetObject("LightningChartBasic1.Background"), Arction.LightningChartBasic.Fill)
        Me.LightningChartBasic1.Bands = CType(resources.GetObject("LightningChartBasic1.Bands"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.Band))
        Me.LightningChartBasic1.BarSeries = CType(resources.GetObject("LightningChartBasic1.BarSeries"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.BarSeries))
        Me.LightningChartBasic1.ChartEventMarkers = CType(resources.GetObject("LightningChartBasic1.ChartEventMarkers"), System.Collections.Generic.List(Of Arction.LightningChartBasic.EventMarkers.ChartEventMarker))
        Me.LightningChartBasic1.ConstantLines = CType(resources.GetObject("LightningChartBasic1.ConstantLines"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.ConstantLine))
        Me.LightningChartBasic1.Controls.Add(Me.btnClose)
        Me.LightningChartBasic1.Controls.Add(Me.btnReset)
        Me.LightningChartBasic1.Controls.Add(Me.Button1)
        Me.LightningChartBasic1.DropOldEventMarkers = True
        Me.LightningChartBasic1.DropOldSeriesData = True
        Me.LightningChartBasic1.FreeformPointLineSeries = CType(resources.GetObject("LightningChartBasic1.FreeformPointLineSeries"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.FreeformPointLineSeries))
        Me.LightningChartBasic1.GraphBackground = CType(resources.GetObject("LightningChartBasic1.GraphBackground"), Arction.LightningChartBasic.Fill)
        Me.LightningChartBasic1.GraphMargins = New System.Windows.Forms.Padding(70, 20, 70, 60)
        Me.LightningChartBasic1.LegendBox = CType(resources.GetObject("LightningChartBasic1.LegendBox"), Arction.LightningChartBasic.LegendBox)
        Me.LightningChartBasic1.LineSeriesCursors = CType(resources.GetObject("LightningChartBasic1.LineSeriesCursors"), System.Collections.Generic.List(Of Arction.LightningChartBasic.LineSeriesCursor))
        Me.LightningChartBasic1.Location = New System.Drawing.Point(0, 3)
        Me.LightningChartBasic1.MinimumSize = New System.Drawing.Size(150, 90)
        Me.LightningChartBasic1.MouseInteraction = True
        Me.LightningChartBasic1.Name = "LightningChartBasic1"
        Me.LightningChartBasic1.PointLineSeries = CType(resources.GetObject("LightningChartBasic1.PointLineSeries"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.PointLineSeries))
        Me.LightningChartBasic1.RaiseEventsAfterDraw = False
        Me.LightningChartBasic1.ScrollBars = CType(resources.GetObject("LightningChartBasic1.ScrollBars"), System.Collections.Generic.List(Of Arction.LightningChartBasic.ScrollBar))
        Me.LightningChartBasic1.Size = New System.Drawing.Size(792, 359)
        Me.LightningChartBasic1.StackedYAxesGap = 20
        Me.LightningChartBasic1.TabIndex = 1
        Me.LightningChartBasic1.ThrowChartExceptions = False
        Me.LightningChartBasic1.Title = CType(resources.GetObject("LightningChartBasic1.Title"), Arction.LightningChartBasic.Titles.ChartTitle)
        Me.LightningChartBasic1.XAxis = CType(resources.GetObject("LightningChartBasic1.XAxis"), Arction.LightningChartBasic.Axes.AxisX)
        Me.LightningChartBasic1.YAxes = CType(resources.GetObject("LightningChartBasic1.YAxes"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Axes.AxisY))
        Me.LightningChartBasic1.YAxesLayout = CType(3, Arction.LightningChartBasic.YAxesLayout)
        Me.LightningChartBasic1.ZoomFactor = 2.0R
        Me.LightningChartBasic1.ZoomRectLine = CType(resources.GetObject("LightningChartBasic1.ZoomRectLine"), Arction.LightningChartBasic.LineStyle)
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(124, 333)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 3
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 333)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Stop"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(692, 333)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 362)
        Me.Controls.Add(Me.LightningChartBasic1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGraph"
        Me.Text = "Net Controls Motor Graph"
        Me.LightningChartBasic1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LightningChartBasic1 As Arction.LightningChartBasic.LightningChartBasic
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button


End Class
