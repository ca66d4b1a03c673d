<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportLevelPrice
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.P_LevelPrice = New System.Windows.Forms.Panel
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.GridLevelPrice = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.P_ReportLevel = New System.Windows.Forms.Panel
        Me.GridReport = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnApply = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.LinkNhomHang = New System.Windows.Forms.LinkLabel
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.P_LevelPrice.SuspendLayout()
        CType(Me.GridLevelPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_ReportLevel.SuspendLayout()
        CType(Me.GridReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.SizeInPoints = 14.0!
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(944, 21)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Báo cáo mức giá"
        '
        'UltraLabel2
        '
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.FontData.SizeInPoints = 8.0!
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance40
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 580)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(944, 28)
        Me.UltraLabel2.TabIndex = 9
        '
        'P_LevelPrice
        '
        Me.P_LevelPrice.Controls.Add(Me.chkAll)
        Me.P_LevelPrice.Controls.Add(Me.GridLevelPrice)
        Me.P_LevelPrice.Controls.Add(Me.UltraLabel3)
        Me.P_LevelPrice.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_LevelPrice.Location = New System.Drawing.Point(0, 21)
        Me.P_LevelPrice.Name = "P_LevelPrice"
        Me.P_LevelPrice.Size = New System.Drawing.Size(282, 559)
        Me.P_LevelPrice.TabIndex = 10
        '
        'chkAll
        '
        Me.chkAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAll.AutoSize = True
        Me.chkAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkAll.Location = New System.Drawing.Point(186, 8)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(90, 17)
        Me.chkAll.TabIndex = 12
        Me.chkAll.Text = "Chọn hết (F4)"
        Me.chkAll.UseVisualStyleBackColor = False
        '
        'GridLevelPrice
        '
        Appearance51.BackColor = System.Drawing.Color.White
        Me.GridLevelPrice.DisplayLayout.Appearance = Appearance51
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance4
        Me.GridLevelPrice.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridLevelPrice.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridLevelPrice.DisplayLayout.GroupByBox.Hidden = True
        Me.GridLevelPrice.DisplayLayout.InterBandSpacing = 10
        Me.GridLevelPrice.DisplayLayout.MaxColScrollRegions = 1
        Me.GridLevelPrice.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridLevelPrice.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance43.BackColor = System.Drawing.Color.RoyalBlue
        Appearance43.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.White
        Me.GridLevelPrice.DisplayLayout.Override.ActiveRowAppearance = Appearance43
        Me.GridLevelPrice.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridLevelPrice.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridLevelPrice.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.GridLevelPrice.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Me.GridLevelPrice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridLevelPrice.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridLevelPrice.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Custom
        Me.GridLevelPrice.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridLevelPrice.DisplayLayout.Override.FilterRowAppearance = Appearance45
        Me.GridLevelPrice.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance46.BackColor = System.Drawing.Color.AliceBlue
        Appearance46.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.TextHAlignAsString = "Left"
        Appearance46.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridLevelPrice.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.GridLevelPrice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance47.BackColor = System.Drawing.Color.AliceBlue
        Me.GridLevelPrice.DisplayLayout.Override.RowAlternateAppearance = Appearance47
        Appearance2.BackColor = System.Drawing.Color.AliceBlue
        Appearance2.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridLevelPrice.DisplayLayout.Override.RowSelectorAppearance = Appearance2
        Me.GridLevelPrice.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridLevelPrice.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridLevelPrice.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.GridLevelPrice.DisplayLayout.Override.SelectedRowAppearance = Appearance3
        Me.GridLevelPrice.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridLevelPrice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridLevelPrice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridLevelPrice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridLevelPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLevelPrice.Location = New System.Drawing.Point(0, 28)
        Me.GridLevelPrice.Name = "GridLevelPrice"
        Me.GridLevelPrice.Size = New System.Drawing.Size(282, 531)
        Me.GridLevelPrice.TabIndex = 11
        '
        'UltraLabel3
        '
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.FontData.SizeInPoints = 9.0!
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance48
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(282, 28)
        Me.UltraLabel3.TabIndex = 10
        Me.UltraLabel3.Text = "Danh sách mức giá"
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.P_LevelPrice
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(282, 21)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 64
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'P_ReportLevel
        '
        Me.P_ReportLevel.Controls.Add(Me.GridReport)
        Me.P_ReportLevel.Controls.Add(Me.Panel2)
        Me.P_ReportLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_ReportLevel.Location = New System.Drawing.Point(290, 21)
        Me.P_ReportLevel.Name = "P_ReportLevel"
        Me.P_ReportLevel.Size = New System.Drawing.Size(654, 559)
        Me.P_ReportLevel.TabIndex = 65
        '
        'GridReport
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.GridReport.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance49
        Me.GridReport.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridReport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridReport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridReport.DisplayLayout.InterBandSpacing = 10
        Me.GridReport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridReport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridReport.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance50.BackColor = System.Drawing.Color.RoyalBlue
        Appearance50.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.White
        Me.GridReport.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.GridReport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridReport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridReport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.GridReport.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Me.GridReport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridReport.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridReport.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Custom
        Me.GridReport.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridReport.DisplayLayout.Override.FilterRowAppearance = Appearance7
        Me.GridReport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance17.BackColor = System.Drawing.Color.AliceBlue
        Appearance17.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridReport.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.GridReport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance28.BackColor = System.Drawing.Color.AliceBlue
        Me.GridReport.DisplayLayout.Override.RowAlternateAppearance = Appearance28
        Appearance52.BackColor = System.Drawing.Color.AliceBlue
        Appearance52.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridReport.DisplayLayout.Override.RowSelectorAppearance = Appearance52
        Me.GridReport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridReport.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridReport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance54.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.ForeColor = System.Drawing.Color.Black
        Me.GridReport.DisplayLayout.Override.SelectedRowAppearance = Appearance54
        Me.GridReport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridReport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridReport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridReport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridReport.Location = New System.Drawing.Point(0, 38)
        Me.GridReport.Name = "GridReport"
        Me.GridReport.Size = New System.Drawing.Size(654, 521)
        Me.GridReport.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnApply)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Controls.Add(Me.LinkNhomHang)
        Me.Panel2.Controls.Add(Me.cboGroup)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(654, 38)
        Me.Panel2.TabIndex = 4
        '
        'btnApply
        '
        Appearance55.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance55.BackColor2 = System.Drawing.Color.White
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance55.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.Black
        Appearance55.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.btnApply.Appearance = Appearance55
        Me.btnApply.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnApply.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance14.BackColor = System.Drawing.Color.Yellow
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom50
        Me.btnApply.HotTrackAppearance = Appearance14
        Me.btnApply.Location = New System.Drawing.Point(298, 6)
        Me.btnApply.Name = "btnApply"
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnApply.PressedAppearance = Appearance8
        Me.btnApply.Size = New System.Drawing.Size(91, 24)
        Me.btnApply.TabIndex = 9
        Me.btnApply.Text = "Xem (F5)"
        Me.btnApply.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnApply.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'btnSave
        '
        Appearance9.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance9.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_blue
        Me.btnSave.Appearance = Appearance9
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Appearance36.BackColor = System.Drawing.Color.Yellow
        Appearance36.BackColor2 = System.Drawing.Color.White
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom50
        Me.btnSave.HotTrackAppearance = Appearance36
        Me.btnSave.Location = New System.Drawing.Point(396, 6)
        Me.btnSave.Name = "btnSave"
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnSave.PressedAppearance = Appearance22
        Me.btnSave.Size = New System.Drawing.Size(91, 24)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Lưu (F2)"
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'LinkNhomHang
        '
        Me.LinkNhomHang.AutoSize = True
        Me.LinkNhomHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkNhomHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkNhomHang.Location = New System.Drawing.Point(12, 12)
        Me.LinkNhomHang.Name = "LinkNhomHang"
        Me.LinkNhomHang.Size = New System.Drawing.Size(61, 13)
        Me.LinkNhomHang.TabIndex = 5
        Me.LinkNhomHang.TabStop = True
        Me.LinkNhomHang.Text = "Nhóm hàng"
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance23
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand9.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Appearance38.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance34
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Appearance37.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance39
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.Location = New System.Drawing.Point(83, 8)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(200, 23)
        Me.cboGroup.TabIndex = 2
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Refresh, Me.ToolStripMenuItem1, Me.T_Import, Me.T_Export})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(178, 76)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh1
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(177, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 6)
        '
        'T_Import
        '
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = Global.TorbeVia.Desktop.My.Resources.Resources.import3
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = "Ctrl+I"
        Me.T_Import.Size = New System.Drawing.Size(177, 22)
        Me.T_Import.Text = "Nhập từ Excel"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(177, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'FrmReportLevelPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 608)
        Me.Controls.Add(Me.P_ReportLevel)
        Me.Controls.Add(Me.CollapsibleSplitter1)
        Me.Controls.Add(Me.P_LevelPrice)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FrmReportLevelPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmReportLevelPrice"
        Me.P_LevelPrice.ResumeLayout(False)
        Me.P_LevelPrice.PerformLayout()
        CType(Me.GridLevelPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_ReportLevel.ResumeLayout(False)
        CType(Me.GridReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents P_LevelPrice As System.Windows.Forms.Panel
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents P_ReportLevel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LinkNhomHang As System.Windows.Forms.LinkLabel
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridLevelPrice As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridReport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnApply As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
End Class
