<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBieudokhach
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2In As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38In As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2Out As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Band0val As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4Ext As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16Ext As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12Ext As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3In As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4In As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraChartPaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChLegend = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CmbObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnprint = New Infragistics.Win.Misc.UltraButton
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.chart = New Infragistics.Win.UltraWinChart.UltraChart
        Me.Panel1.SuspendLayout()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChLegend)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cboObjectGroup)
        Me.Panel1.Controls.Add(Me.CmbObject)
        Me.Panel1.Controls.Add(Me.bntRefresh)
        Me.Panel1.Controls.Add(Me.dtTo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtFrom)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnprint)
        Me.Panel1.Controls.Add(Me.cboType)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1175, 51)
        Me.Panel1.TabIndex = 0
        '
        'ChLegend
        '
        Me.ChLegend.AutoSize = True
        Me.ChLegend.Location = New System.Drawing.Point(473, 5)
        Me.ChLegend.Name = "ChLegend"
        Me.ChLegend.Size = New System.Drawing.Size(102, 17)
        Me.ChLegend.TabIndex = 28
        Me.ChLegend.Text = "Show chú thích"
        Me.ChLegend.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(363, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Khách hàng"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Nhóm"
        '
        'cboObjectGroup
        '
        Me.cboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjectGroup.DisplayLayout.Appearance = Appearance2
        Me.cboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Band0.ColHeadersVisible = False
        Me.cboObjectGroup.DisplayLayout.BandsSerializer.Add(Band0)
        Me.cboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.cboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Appearance38.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance11
        Me.cboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance2In.TextHAlignAsString = "Left"
        Me.cboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance2In
        Me.cboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38In.BackColor = System.Drawing.SystemColors.Window
        Appearance38In.BorderColor = System.Drawing.Color.Silver
        Me.cboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance38In
        Me.cboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance6
        Me.cboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjectGroup.Location = New System.Drawing.Point(85, 27)
        Me.cboObjectGroup.Name = "cboObjectGroup"
        Me.cboObjectGroup.Size = New System.Drawing.Size(252, 23)
        Me.cboObjectGroup.TabIndex = 25
        '
        'CmbObject
        '
        Me.CmbObject.AutoEdit = False
        Me.CmbObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2Out.BackColor = System.Drawing.SystemColors.Window
        Appearance2Out.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbObject.DisplayLayout.Appearance = Appearance2Out
        Me.CmbObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Band0val.ColHeadersVisible = False
        Me.CmbObject.DisplayLayout.BandsSerializer.Add(Band0val)
        Me.CmbObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CmbObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.CmbObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.CmbObject.DisplayLayout.MaxColScrollRegions = 1
        Me.CmbObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbObject.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance4Ext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4Ext.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4Ext.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4Ext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbObject.DisplayLayout.Override.ActiveRowAppearance = Appearance4Ext
        Me.CmbObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CmbObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16Ext.BackColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.CardAreaAppearance = Appearance16Ext
        Appearance12Ext.BorderColor = System.Drawing.Color.Silver
        Appearance12Ext.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CmbObject.DisplayLayout.Override.CellAppearance = Appearance12Ext
        Me.CmbObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CmbObject.DisplayLayout.Override.CellPadding = 0
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance23.TextHAlignAsString = "Left"
        Me.CmbObject.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.CmbObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CmbObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.CmbObject.DisplayLayout.Override.RowAppearance = Appearance24
        Me.CmbObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmbObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.CmbObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CmbObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CmbObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CmbObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CmbObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbObject.Location = New System.Drawing.Point(460, 26)
        Me.CmbObject.Name = "CmbObject"
        Me.CmbObject.Size = New System.Drawing.Size(361, 23)
        Me.CmbObject.TabIndex = 13
        '
        'bntRefresh
        '
        Appearance26.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance26.BackColor2 = System.Drawing.Color.White
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance26.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.ForeColor = System.Drawing.Color.Black
        Appearance26.Image = My.Resources.Resources.refresh
        Me.bntRefresh.Appearance = Appearance26
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance3In.BackColor = System.Drawing.Color.Yellow
        Appearance3In.BackColor2 = System.Drawing.Color.White
        Appearance3In.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.bntRefresh.HotTrackAppearance = Appearance3In
        Me.bntRefresh.Location = New System.Drawing.Point(866, 19)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance4In.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4In.BackColor2 = System.Drawing.Color.White
        Appearance4In.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntRefresh.PressedAppearance = Appearance4In
        Me.bntRefresh.Size = New System.Drawing.Size(89, 25)
        Me.bntRefresh.TabIndex = 12
        Me.bntRefresh.Text = "Xem"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(259, 5)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(100, 20)
        Me.dtTo.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Từ ngày"
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(85, 5)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(100, 20)
        Me.dtFrom.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(191, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Đến ngày"
        '
        'btnprint
        '
        Appearance27.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance27.BackColor2 = System.Drawing.Color.White
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance27.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.Image = My.Resources.Resources.printer
        Me.btnprint.Appearance = Appearance27
        Me.btnprint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnprint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance28.BackColor = System.Drawing.Color.Yellow
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnprint.HotTrackAppearance = Appearance28
        Me.btnprint.Location = New System.Drawing.Point(973, 19)
        Me.btnprint.Name = "btnprint"
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnprint.PressedAppearance = Appearance29
        Me.btnprint.Size = New System.Drawing.Size(89, 25)
        Me.btnprint.TabIndex = 7
        Me.btnprint.Text = "In ấn"
        Me.btnprint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnprint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Tháng", "Năm"})
        Me.cboType.Location = New System.Drawing.Point(365, 5)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(89, 21)
        Me.cboType.TabIndex = 0
        '
        'chart
        '
        Me.chart.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        UltraChartPaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        UltraChartPaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.chart.Axis.PE = UltraChartPaintElement1
        Me.chart.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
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
        Me.chart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.X.Visible = True
        Me.chart.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chart.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chart.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chart.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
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
        Me.chart.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.X2.Visible = False
        Me.chart.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:#,##0.##>"
        Me.chart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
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
        Me.chart.Axis.Y.TickmarkInterval = 10.0R
        Me.chart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.Y.Visible = True
        Me.chart.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chart.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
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
        Me.chart.Axis.Y2.TickmarkInterval = 10.0R
        Me.chart.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chart.Axis.Y2.Visible = False
        Me.chart.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z.Labels.ItemFormatString = ""
        Me.chart.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chart.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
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
        Me.chart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chart.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chart.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chart.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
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
        Me.chart.Legend.FormatString = "<ITEM_LABEL:#,##0.##>"
        Me.chart.Legend.SpanPercentage = 30
        Me.chart.Location = New System.Drawing.Point(0, 51)
        Me.chart.Name = "chart"
        Me.chart.Size = New System.Drawing.Size(1175, 566)
        Me.chart.TabIndex = 63
        Me.chart.Tooltips.FormatString = "<DATA_VALUE:#,##0.##>"
        Me.chart.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chart.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'frmBieudokhach
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1175, 617)
        Me.Controls.Add(Me.chart)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmBieudokhach"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBieudokhach"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents btnprint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Private WithEvents chart As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents CmbObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ChLegend As System.Windows.Forms.CheckBox
End Class
