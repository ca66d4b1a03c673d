<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdatePrice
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
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.P_LevelPrice = New System.Windows.Forms.Panel
        Me.bntApplyAll = New Infragistics.Win.Misc.UltraButton
        Me.GridLevelPrice = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.P_ReportLevel = New System.Windows.Forms.Panel
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboBranch = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.bntCheck = New Infragistics.Win.Misc.UltraButton
        Me.txtCK_N = New System.Windows.Forms.TextBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.txtCK_B = New System.Windows.Forms.TextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.bntView = New Infragistics.Win.Misc.UltraButton
        Me.bntSAVE = New Infragistics.Win.Misc.UltraButton
        Me.GridExport = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ExportExellAll = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lbLo = New Infragistics.Win.Misc.UltraLabel
        Me.P_LevelPrice.SuspendLayout()
        CType(Me.GridLevelPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_ReportLevel.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboBranch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.FontData.SizeInPoints = 14.0!
        Appearance47.Image = My.Resources.Resources.dollar
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance47
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1360, 29)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Cập nhật giá"
        '
        'P_LevelPrice
        '
        Me.P_LevelPrice.Controls.Add(Me.bntApplyAll)
        Me.P_LevelPrice.Controls.Add(Me.GridLevelPrice)
        Me.P_LevelPrice.Controls.Add(Me.UltraLabel3)
        Me.P_LevelPrice.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_LevelPrice.Location = New System.Drawing.Point(0, 29)
        Me.P_LevelPrice.Name = "P_LevelPrice"
        Me.P_LevelPrice.Size = New System.Drawing.Size(282, 579)
        Me.P_LevelPrice.TabIndex = 10
        '
        'bntApplyAll
        '
        Appearance20.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance20.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.Image = My.Resources.Resources.check
        Me.bntApplyAll.Appearance = Appearance20
        Me.bntApplyAll.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.bntApplyAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance24.BackColor = System.Drawing.Color.Yellow
        Appearance24.BackColor2 = System.Drawing.Color.White
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntApplyAll.HotTrackAppearance = Appearance24
        Me.bntApplyAll.Location = New System.Drawing.Point(163, 2)
        Me.bntApplyAll.Name = "bntApplyAll"
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntApplyAll.PressedAppearance = Appearance4
        Me.bntApplyAll.Size = New System.Drawing.Size(113, 24)
        Me.bntApplyAll.TabIndex = 12
        Me.bntApplyAll.Text = "Selected"
        Me.bntApplyAll.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntApplyAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.bntApplyAll.Visible = False
        '
        'GridLevelPrice
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Me.GridLevelPrice.DisplayLayout.Appearance = Appearance11
        UltraGridBand11.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand11.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand11.Override.RowAppearance = Appearance16
        Me.GridLevelPrice.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.GridLevelPrice.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridLevelPrice.DisplayLayout.GroupByBox.Hidden = True
        Me.GridLevelPrice.DisplayLayout.InterBandSpacing = 10
        Me.GridLevelPrice.DisplayLayout.MaxColScrollRegions = 1
        Me.GridLevelPrice.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridLevelPrice.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance45.BackColor = System.Drawing.Color.RoyalBlue
        Appearance45.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.White
        Me.GridLevelPrice.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.GridLevelPrice.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridLevelPrice.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridLevelPrice.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance71.BackColor = System.Drawing.Color.Transparent
        Me.GridLevelPrice.DisplayLayout.Override.CardAreaAppearance = Appearance71
        Me.GridLevelPrice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridLevelPrice.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridLevelPrice.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridLevelPrice.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridLevelPrice.DisplayLayout.Override.FilterRowAppearance = Appearance101
        Me.GridLevelPrice.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance3.BackColor = System.Drawing.Color.AliceBlue
        Appearance3.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridLevelPrice.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.GridLevelPrice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance62.BackColor = System.Drawing.Color.AliceBlue
        Me.GridLevelPrice.DisplayLayout.Override.RowAlternateAppearance = Appearance62
        Appearance15.BackColor = System.Drawing.Color.AliceBlue
        Appearance15.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridLevelPrice.DisplayLayout.Override.RowSelectorAppearance = Appearance15
        Me.GridLevelPrice.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridLevelPrice.DisplayLayout.Override.RowSelectorWidth = 12
        Me.GridLevelPrice.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.GridLevelPrice.DisplayLayout.Override.SelectedRowAppearance = Appearance7
        Me.GridLevelPrice.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dash
        Me.GridLevelPrice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridLevelPrice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridLevelPrice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridLevelPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLevelPrice.Location = New System.Drawing.Point(0, 28)
        Me.GridLevelPrice.Name = "GridLevelPrice"
        Me.GridLevelPrice.Size = New System.Drawing.Size(282, 551)
        Me.GridLevelPrice.TabIndex = 11
        '
        'UltraLabel3
        '
        Appearance79.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance79.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.FontData.BoldAsString = "True"
        Appearance79.FontData.SizeInPoints = 9.0!
        Appearance79.ForeColor = System.Drawing.Color.Black
        Appearance79.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance79
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(282, 28)
        Me.UltraLabel3.TabIndex = 10
        Me.UltraLabel3.Text = "Danh sách bảng giá"
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.P_LevelPrice
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(282, 29)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 64
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'P_ReportLevel
        '
        Me.P_ReportLevel.Controls.Add(Me.Grid)
        Me.P_ReportLevel.Controls.Add(Me.Panel2)
        Me.P_ReportLevel.Controls.Add(Me.GridExport)
        Me.P_ReportLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_ReportLevel.Location = New System.Drawing.Point(290, 29)
        Me.P_ReportLevel.Name = "P_ReportLevel"
        Me.P_ReportLevel.Size = New System.Drawing.Size(1070, 579)
        Me.P_ReportLevel.TabIndex = 65
        '
        'Grid
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance14
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance12
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance42.BackColor = System.Drawing.Color.RoyalBlue
        Appearance42.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance58
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance67
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance43.BackColor = System.Drawing.Color.AliceBlue
        Appearance43.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.TextHAlignAsString = "Left"
        Appearance43.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance43
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance23.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance23
        Appearance35.BackColor = System.Drawing.Color.AliceBlue
        Appearance35.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance35
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance31
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dash
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 38)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(1070, 541)
        Me.Grid.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cboBranch)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.bntCheck)
        Me.Panel2.Controls.Add(Me.txtCK_N)
        Me.Panel2.Controls.Add(Me.LinkLabel2)
        Me.Panel2.Controls.Add(Me.txtCK_B)
        Me.Panel2.Controls.Add(Me.LinkLabel1)
        Me.Panel2.Controls.Add(Me.cboGroup)
        Me.Panel2.Controls.Add(Me.bntView)
        Me.Panel2.Controls.Add(Me.bntSAVE)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1070, 38)
        Me.Panel2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Lime
        Me.Label3.Location = New System.Drawing.Point(994, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Ngành"
        '
        'cboBranch
        '
        Me.cboBranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBranch.DisplayLayout.Appearance = Appearance33
        Me.cboBranch.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.cboBranch.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboBranch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBranch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBranch.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBranch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.cboBranch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance78.BackColor2 = System.Drawing.SystemColors.Control
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBranch.DisplayLayout.GroupByBox.PromptAppearance = Appearance78
        Me.cboBranch.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBranch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBranch.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance52.BackColor = System.Drawing.SystemColors.Highlight
        Appearance52.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboBranch.DisplayLayout.Override.ActiveRowAppearance = Appearance52
        Me.cboBranch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBranch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.cboBranch.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBranch.DisplayLayout.Override.CellAppearance = Appearance36
        Me.cboBranch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBranch.DisplayLayout.Override.CellPadding = 0
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBranch.DisplayLayout.Override.GroupByRowAppearance = Appearance26
        Appearance27.TextHAlignAsString = "Left"
        Me.cboBranch.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.cboBranch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cboBranch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.cboBranch.DisplayLayout.Override.RowAppearance = Appearance29
        Me.cboBranch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBranch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
        Me.cboBranch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBranch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBranch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBranch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboBranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranch.Location = New System.Drawing.Point(50, 6)
        Me.cboBranch.Name = "cboBranch"
        Me.cboBranch.Size = New System.Drawing.Size(148, 23)
        Me.cboBranch.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(202, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Nhóm"
        '
        'bntCheck
        '
        Appearance40.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance40.BackColor2 = System.Drawing.Color.White
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance40.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.ForeColor = System.Drawing.Color.Black
        Appearance40.Image = My.Resources.Resources.check
        Me.bntCheck.Appearance = Appearance40
        Me.bntCheck.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.bntCheck.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance1.BackColor = System.Drawing.Color.Yellow
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntCheck.HotTrackAppearance = Appearance1
        Me.bntCheck.Location = New System.Drawing.Point(871, 6)
        Me.bntCheck.Name = "bntCheck"
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.White
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntCheck.PressedAppearance = Appearance44
        Me.bntCheck.Size = New System.Drawing.Size(104, 24)
        Me.bntCheck.TabIndex = 16
        Me.bntCheck.Text = "Kiểm tra lỗ"
        Me.bntCheck.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntCheck.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtCK_N
        '
        Me.txtCK_N.Location = New System.Drawing.Point(808, 8)
        Me.txtCK_N.Name = "txtCK_N"
        Me.txtCK_N.Size = New System.Drawing.Size(57, 20)
        Me.txtCK_N.TabIndex = 15
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(756, 11)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(48, 13)
        Me.LinkLabel2.TabIndex = 14
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "CK nhập"
        '
        'txtCK_B
        '
        Me.txtCK_B.Location = New System.Drawing.Point(693, 8)
        Me.txtCK_B.Name = "txtCK_B"
        Me.txtCK_B.Size = New System.Drawing.Size(57, 20)
        Me.txtCK_B.TabIndex = 13
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(644, 11)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(43, 13)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "CK Bán"
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance59
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance46
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance53
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance55.BackColor2 = System.Drawing.SystemColors.Control
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance10
        Appearance32.BackColor = System.Drawing.SystemColors.Highlight
        Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance37
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance66.BackColor = System.Drawing.SystemColors.Control
        Appearance66.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance66.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance66.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance66
        Appearance38.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance2
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.Location = New System.Drawing.Point(256, 7)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(189, 23)
        Me.cboGroup.TabIndex = 10
        '
        'bntView
        '
        Appearance48.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance48.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.Image = My.Resources.Resources.view
        Me.bntView.Appearance = Appearance48
        Me.bntView.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.bntView.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance50.BackColor = System.Drawing.Color.Yellow
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntView.HotTrackAppearance = Appearance50
        Me.bntView.Location = New System.Drawing.Point(449, 7)
        Me.bntView.Name = "bntView"
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance56.BackColor2 = System.Drawing.Color.White
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntView.PressedAppearance = Appearance56
        Me.bntView.Size = New System.Drawing.Size(91, 24)
        Me.bntView.TabIndex = 9
        Me.bntView.Text = "Xem (F5)"
        Me.bntView.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntView.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntSAVE
        '
        Appearance57.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance57.BackColor2 = System.Drawing.Color.White
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance57.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.ForeColor = System.Drawing.Color.Black
        Appearance57.Image = My.Resources.Resources.disk_blue
        Me.bntSAVE.Appearance = Appearance57
        Me.bntSAVE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Appearance60.BackColor = System.Drawing.Color.Yellow
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntSAVE.HotTrackAppearance = Appearance60
        Me.bntSAVE.Location = New System.Drawing.Point(547, 7)
        Me.bntSAVE.Name = "bntSAVE"
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.White
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntSAVE.PressedAppearance = Appearance61
        Me.bntSAVE.Size = New System.Drawing.Size(91, 24)
        Me.bntSAVE.TabIndex = 6
        Me.bntSAVE.Text = "Lưu (F2)"
        Me.bntSAVE.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSAVE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GridExport
        '
        Appearance63.BackColor = System.Drawing.Color.White
        Me.GridExport.DisplayLayout.Appearance = Appearance63
        UltraGridBand10.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand10.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand10.Override.RowAppearance = Appearance28
        Me.GridExport.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.GridExport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridExport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridExport.DisplayLayout.InterBandSpacing = 10
        Me.GridExport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridExport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridExport.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance25.BackColor = System.Drawing.Color.RoyalBlue
        Appearance25.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Me.GridExport.DisplayLayout.Override.ActiveRowAppearance = Appearance25
        Me.GridExport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridExport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridExport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.GridExport.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Me.GridExport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridExport.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridExport.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridExport.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridExport.DisplayLayout.Override.FilterRowAppearance = Appearance49
        Me.GridExport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance51.BackColor = System.Drawing.Color.AliceBlue
        Appearance51.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.TextHAlignAsString = "Left"
        Appearance51.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridExport.DisplayLayout.Override.HeaderAppearance = Appearance51
        Me.GridExport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance65.BackColor = System.Drawing.Color.AliceBlue
        Me.GridExport.DisplayLayout.Override.RowAlternateAppearance = Appearance65
        Appearance41.BackColor = System.Drawing.Color.AliceBlue
        Appearance41.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridExport.DisplayLayout.Override.RowSelectorAppearance = Appearance41
        Me.GridExport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridExport.DisplayLayout.Override.RowSelectorWidth = 12
        Me.GridExport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.GridExport.DisplayLayout.Override.SelectedRowAppearance = Appearance30
        Me.GridExport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dash
        Me.GridExport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridExport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridExport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridExport.Location = New System.Drawing.Point(0, 0)
        Me.GridExport.Name = "GridExport"
        Me.GridExport.Size = New System.Drawing.Size(1070, 579)
        Me.GridExport.TabIndex = 13
        Me.GridExport.Visible = False
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Refresh, Me.ToolStripMenuItem1, Me.T_Import, Me.T_Export, Me.T_ExportExellAll, Me.CheckToolStripMenuItem, Me.UnCheckToolStripMenuItem})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(253, 142)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh1
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(252, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(249, 6)
        '
        'T_Import
        '
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = My.Resources.Resources.import3
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = "Ctrl+I"
        Me.T_Import.Size = New System.Drawing.Size(252, 22)
        Me.T_Import.Text = "Nhập từ Excel"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(252, 22)
        Me.T_Export.Text = "Xuất ra Excel(Theo tùy chọn)"
        '
        'T_ExportExellAll
        '
        Me.T_ExportExellAll.Image = My.Resources.Resources.Excel2002
        Me.T_ExportExellAll.Name = "T_ExportExellAll"
        Me.T_ExportExellAll.Size = New System.Drawing.Size(252, 22)
        Me.T_ExportExellAll.Text = "Xuất ra excel(Tất cả)"
        '
        'CheckToolStripMenuItem
        '
        Me.CheckToolStripMenuItem.Image = My.Resources.Resources.check
        Me.CheckToolStripMenuItem.Name = "CheckToolStripMenuItem"
        Me.CheckToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.CheckToolStripMenuItem.Text = "Check"
        '
        'UnCheckToolStripMenuItem
        '
        Me.UnCheckToolStripMenuItem.Image = My.Resources.Resources.cancl_32
        Me.UnCheckToolStripMenuItem.Name = "UnCheckToolStripMenuItem"
        Me.UnCheckToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.UnCheckToolStripMenuItem.Text = "UnCheck"
        '
        'lbLo
        '
        Appearance102.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance102.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance102.FontData.BoldAsString = "True"
        Appearance102.FontData.SizeInPoints = 12.0!
        Appearance102.TextHAlignAsString = "Left"
        Appearance102.TextVAlignAsString = "Middle"
        Me.lbLo.Appearance = Appearance102
        Me.lbLo.Location = New System.Drawing.Point(617, 0)
        Me.lbLo.Name = "lbLo"
        Me.lbLo.Size = New System.Drawing.Size(270, 29)
        Me.lbLo.TabIndex = 17
        Me.lbLo.Text = "Sản phẩm lỗ:"
        '
        'frmUpdatePrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 608)
        Me.Controls.Add(Me.lbLo)
        Me.Controls.Add(Me.P_ReportLevel)
        Me.Controls.Add(Me.CollapsibleSplitter1)
        Me.Controls.Add(Me.P_LevelPrice)
        Me.Controls.Add(Me.UltraLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmUpdatePrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmUpdatePrice"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_LevelPrice.ResumeLayout(False)
        CType(Me.GridLevelPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_ReportLevel.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboBranch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents P_LevelPrice As System.Windows.Forms.Panel
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents P_ReportLevel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridLevelPrice As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents bntSAVE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntView As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtCK_N As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtCK_B As System.Windows.Forms.TextBox
    Friend WithEvents bntCheck As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridExport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboBranch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents bntApplyAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbLo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_ExportExellAll As System.Windows.Forms.ToolStripMenuItem
End Class
