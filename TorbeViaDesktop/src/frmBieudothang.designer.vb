<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBieudothang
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButton1_HotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButton1_PressedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButton2_HotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButton2_PressedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim LineChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.LineChartAppearance = New Infragistics.UltraChart.Resources.Appearance.LineChartAppearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.btnprint = New Infragistics.Win.Misc.UltraButton()
        Me.chart = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1.SuspendLayout()
        CType(Me.chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.bntRefresh)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtFrom)
        Me.Panel1.Controls.Add(Me.btnprint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(934, 31)
        Me.Panel1.TabIndex = 0
        '
        'bntRefresh
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = My.Resources.Resources.refresh
        Me.bntRefresh.Appearance = Appearance1
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraButton1_HotTrackAppearance.BackColor = System.Drawing.Color.Yellow
        UltraButton1_HotTrackAppearance.BackColor2 = System.Drawing.Color.White
        UltraButton1_HotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntRefresh.HotTrackAppearance = UltraButton1_HotTrackAppearance
        Me.bntRefresh.Location = New System.Drawing.Point(201, 3)
        Me.bntRefresh.Name = "bntRefresh"
        UltraButton1_PressedAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        UltraButton1_PressedAppearance.BackColor2 = System.Drawing.Color.White
        UltraButton1_PressedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.bntRefresh.PressedAppearance = UltraButton1_PressedAppearance
        Me.bntRefresh.Size = New System.Drawing.Size(89, 25)
        Me.bntRefresh.TabIndex = 12
        Me.bntRefresh.Text = "Xem"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Năm"
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(85, 5)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.ShowUpDown = True
        Me.dtFrom.Size = New System.Drawing.Size(100, 20)
        Me.dtFrom.TabIndex = 8
        '
        'btnprint
        '
        Appearance2.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.Image = My.Resources.Resources.printer
        Me.btnprint.Appearance = Appearance2
        Me.btnprint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnprint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraButton2_HotTrackAppearance.BackColor = System.Drawing.Color.Yellow
        UltraButton2_HotTrackAppearance.BackColor2 = System.Drawing.Color.White
        UltraButton2_HotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnprint.HotTrackAppearance = UltraButton2_HotTrackAppearance
        Me.btnprint.Location = New System.Drawing.Point(308, 3)
        Me.btnprint.Name = "btnprint"
        UltraButton2_PressedAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        UltraButton2_PressedAppearance.BackColor2 = System.Drawing.Color.White
        UltraButton2_PressedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.btnprint.PressedAppearance = UltraButton2_PressedAppearance
        Me.btnprint.Size = New System.Drawing.Size(89, 25)
        Me.btnprint.TabIndex = 7
        Me.btnprint.Text = "In ấn"
        Me.btnprint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnprint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chart
        '
        Me.chart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        Me.chart.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.chart.Axis.PE = PaintElement1
        Me.chart.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chart.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.chart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chart.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.X.LineThickness = 1
        Me.chart.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chart.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.X.MajorGridLines.Visible = True
        Me.chart.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chart.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.X.MinorGridLines.Visible = False
        Me.chart.Axis.X.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.DataIntervals
        Me.chart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.X.Visible = True
        Me.chart.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chart.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chart.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chart.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.chart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chart.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chart.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.X2.Labels.Visible = False
        Me.chart.Axis.X2.LineThickness = 1
        Me.chart.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chart.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.X2.MajorGridLines.Visible = True
        Me.chart.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chart.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.X2.MinorGridLines.Visible = False
        Me.chart.Axis.X2.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.DataIntervals
        Me.chart.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.X2.Visible = False
        Me.chart.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.chart.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chart.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.Y.LineThickness = 1
        Me.chart.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chart.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.Y.MajorGridLines.Visible = True
        Me.chart.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chart.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.Y.MinorGridLines.Visible = False
        Me.chart.Axis.Y.TickmarkInterval = 100.0R
        Me.chart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.Y.Visible = True
        Me.chart.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chart.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.chart.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.Y2.Labels.Visible = False
        Me.chart.Axis.Y2.LineThickness = 1
        Me.chart.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chart.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.Y2.MajorGridLines.Visible = True
        Me.chart.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chart.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.Y2.MinorGridLines.Visible = False
        Me.chart.Axis.Y2.TickmarkInterval = 100.0R
        Me.chart.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.Y2.Visible = False
        Me.chart.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z.Labels.ItemFormatString = ""
        Me.chart.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.Z.Labels.Visible = False
        Me.chart.Axis.Z.LineThickness = 1
        Me.chart.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chart.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.Z.MajorGridLines.Visible = True
        Me.chart.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chart.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.Z.MinorGridLines.Visible = False
        Me.chart.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.Z.Visible = False
        Me.chart.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z2.Labels.ItemFormatString = ""
        Me.chart.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.Z2.Labels.Visible = False
        Me.chart.Axis.Z2.LineThickness = 1
        Me.chart.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chart.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.Z2.MajorGridLines.Visible = True
        Me.chart.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chart.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chart.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chart.Axis.Z2.MinorGridLines.Visible = False
        Me.chart.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.Z2.Visible = False
        Me.chart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chart.ColorModel.AlphaLevel = CType(150, Byte)
        Me.chart.ColorModel.ColorBegin = System.Drawing.Color.Red
        Me.chart.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.chart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRange
        Me.chart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chart.Effects.Effects.Add(GradientEffect1)
        Me.chart.EmptyChartText = ""
        Me.chart.Legend.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold)
        Me.chart.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chart.Legend.FormatString = "<ITEM_LABEL:#,##0.##>"
        Me.chart.Legend.SpanPercentage = 30
        LineChartAppearance1.HighLightLines = True
        LineChartAppearance1.Thickness = 4
        Me.chart.LineChart = LineChartAppearance1
        Me.chart.Location = New System.Drawing.Point(0, 99)
        Me.chart.Name = "chart"
        Me.chart.Size = New System.Drawing.Size(934, 518)
        Me.chart.TabIndex = 63
        Me.chart.Tooltips.FormatString = "<DATA_VALUE:#,##0.##>"
        Me.chart.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chart.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'Grid
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance11
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dashed
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dashed
        Appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance8
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance15.BackColor = System.Drawing.Color.RoyalBlue
        Appearance15.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance16
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance17.BackColor = System.Drawing.Color.AliceBlue
        Appearance17.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance18.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.AliceBlue
        Appearance19.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance19
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.Location = New System.Drawing.Point(0, 31)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(934, 68)
        Me.Grid.TabIndex = 64
        '
        'frmBieudothang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 617)
        Me.Controls.Add(Me.chart)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmBieudothang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBieudothang"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnprint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Private WithEvents chart As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
