<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChart1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chart = New Infragistics.Win.UltraWinChart.UltraChart
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.btnprint = New Infragistics.Win.Misc.UltraButton
        Me.Panel1.SuspendLayout()
        CType(Me.chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnprint)
        Me.Panel1.Controls.Add(Me.cboType)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(677, 31)
        Me.Panel1.TabIndex = 0
        '
        'chart
        '
        Me.chart.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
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
        Me.chart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.chart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.chart.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.X2.Visible = False
        Me.chart.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:#,##0.##>"
        Me.chart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.chart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.chart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
        Me.chart.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.chart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
        Me.chart.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.chart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.chart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chart.Effects.Effects.Add(GradientEffect1)
        Me.chart.Legend.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold)
        Me.chart.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chart.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right
        Me.chart.Legend.SpanPercentage = 16
        Me.chart.Legend.Visible = True
        Me.chart.Location = New System.Drawing.Point(0, 31)
        Me.chart.Name = "chart"
        Me.chart.Size = New System.Drawing.Size(677, 519)
        Me.chart.TabIndex = 61
        Me.chart.Tooltips.FormatString = "<DATA_VALUE:#,##0.##>"
        Me.chart.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chart.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        Me.chart.Tooltips.TooltipControl = Nothing
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Line", "Column", "Circle", "Bar"})
        Me.cboType.Location = New System.Drawing.Point(3, 3)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(121, 21)
        Me.cboType.TabIndex = 0
        '
        'btnprint
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.btnprint.Appearance = Appearance1
        Me.btnprint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnprint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColor = System.Drawing.Color.Yellow
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btnprint.HotTrackAppearance = Appearance2
        Me.btnprint.Location = New System.Drawing.Point(143, 3)
        Me.btnprint.Name = "btnprint"
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnprint.PressedAppearance = Appearance3
        Me.btnprint.Size = New System.Drawing.Size(89, 25)
        Me.btnprint.TabIndex = 7
        Me.btnprint.Text = "In ấn"
        Me.btnprint.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnprint.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'frmChart1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 550)
        Me.Controls.Add(Me.chart)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmChart1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmChart1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        CType(Me.chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Private WithEvents chart As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents btnprint As Infragistics.Win.Misc.UltraButton
#End Region
End Class
