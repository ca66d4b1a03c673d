Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBieudonam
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtYear = New System.Windows.Forms.DateTimePicker
        Me.btnprint = New Infragistics.Win.Misc.UltraButton
        Me.chart = New Infragistics.Win.UltraWinChart.UltraChart
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dtYear2 = New System.Windows.Forms.DateTimePicker
        Me.dtYear3 = New System.Windows.Forms.DateTimePicker
        Me.Ch2 = New System.Windows.Forms.CheckBox
        Me.Ch3 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        CType(Me.chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Ch3)
        Me.Panel1.Controls.Add(Me.Ch2)
        Me.Panel1.Controls.Add(Me.dtYear3)
        Me.Panel1.Controls.Add(Me.dtYear2)
        Me.Panel1.Controls.Add(Me.bntRefresh)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtYear)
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
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Me.bntRefresh.Appearance = Appearance1
        Me.bntRefresh.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColor = System.Drawing.Color.Yellow
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntRefresh.HotTrackAppearance = Appearance2
        Me.bntRefresh.Location = New System.Drawing.Point(421, 3)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntRefresh.PressedAppearance = Appearance3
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
        'dtYear
        '
        Me.dtYear.CustomFormat = "yyyy"
        Me.dtYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtYear.Location = New System.Drawing.Point(85, 5)
        Me.dtYear.Name = "dtYear"
        Me.dtYear.ShowUpDown = True
        Me.dtYear.Size = New System.Drawing.Size(68, 20)
        Me.dtYear.TabIndex = 8
        '
        'btnprint
        '
        Appearance4.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.btnprint.Appearance = Appearance4
        Me.btnprint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnprint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.BackColor = System.Drawing.Color.Yellow
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnprint.HotTrackAppearance = Appearance5
        Me.btnprint.Location = New System.Drawing.Point(522, 3)
        Me.btnprint.Name = "btnprint"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnprint.PressedAppearance = Appearance6
        Me.btnprint.Size = New System.Drawing.Size(89, 25)
        Me.btnprint.TabIndex = 7
        Me.btnprint.Text = "In ấn"
        Me.btnprint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnprint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chart
        '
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
        Me.chart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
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
        Me.chart.Axis.X.TickmarkIntervalType = CType(5, Infragistics.UltraChart.Shared.Styles.AxisIntervalType)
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
        Me.chart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chart.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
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
        Me.chart.Axis.X2.TickmarkIntervalType = CType(5, Infragistics.UltraChart.Shared.Styles.AxisIntervalType)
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
        Me.chart.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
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
        Me.chart.Axis.Y.TickmarkInterval = 40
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
        Me.chart.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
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
        Me.chart.Axis.Y2.TickmarkInterval = 40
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
        Me.chart.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.chart.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.chart.ColorModel.ModelStyle = CType(4, Infragistics.UltraChart.Shared.Styles.ColorModels)
        Me.chart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chart.Effects.Effects.Add(GradientEffect1)
        Me.chart.EmptyChartText = ""
        Me.chart.Legend.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold)
        Me.chart.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chart.Legend.FormatString = "<ITEM_LABEL:#,##0.##>"
        Me.chart.Legend.SpanPercentage = 30
        Me.chart.Location = New System.Drawing.Point(0, 130)
        Me.chart.Name = "chart"
        Me.chart.Size = New System.Drawing.Size(934, 487)
        Me.chart.TabIndex = 63
        Me.chart.Tooltips.FormatString = "<DATA_VALUE:#,##0.##>"
        Me.chart.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chart.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'Grid
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance7
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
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
        Appearance10.BackColor = System.Drawing.Color.RoyalBlue
        Appearance10.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance10.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance12
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance13.BackColor = System.Drawing.Color.AliceBlue
        Appearance13.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance13.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance14.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.AliceBlue
        Appearance15.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance15.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance15
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.Grid.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.Grid.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.Location = New System.Drawing.Point(0, 31)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(934, 99)
        Me.Grid.TabIndex = 64
        '
        'dtYear2
        '
        Me.dtYear2.CustomFormat = "yyyy"
        Me.dtYear2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtYear2.Location = New System.Drawing.Point(202, 5)
        Me.dtYear2.Name = "dtYear2"
        Me.dtYear2.ShowUpDown = True
        Me.dtYear2.Size = New System.Drawing.Size(68, 20)
        Me.dtYear2.TabIndex = 13
        '
        'dtYear3
        '
        Me.dtYear3.CustomFormat = "yyyy"
        Me.dtYear3.Enabled = False
        Me.dtYear3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtYear3.Location = New System.Drawing.Point(316, 5)
        Me.dtYear3.Name = "dtYear3"
        Me.dtYear3.ShowUpDown = True
        Me.dtYear3.Size = New System.Drawing.Size(68, 20)
        Me.dtYear3.TabIndex = 14
        '
        'Ch2
        '
        Me.Ch2.AutoSize = True
        Me.Ch2.Checked = True
        Me.Ch2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ch2.Location = New System.Drawing.Point(178, 8)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(15, 14)
        Me.Ch2.TabIndex = 15
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'Ch3
        '
        Me.Ch3.AutoSize = True
        Me.Ch3.Location = New System.Drawing.Point(295, 8)
        Me.Ch3.Name = "Ch3"
        Me.Ch3.Size = New System.Drawing.Size(15, 14)
        Me.Ch3.TabIndex = 16
        Me.Ch3.UseVisualStyleBackColor = True
        '
        'frmBieudonam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 617)
        Me.Controls.Add(Me.chart)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmBieudonam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBieudonam"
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
    Friend WithEvents dtYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Private WithEvents chart As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dtYear3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtYear2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Ch3 As System.Windows.Forms.CheckBox
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
End Class
