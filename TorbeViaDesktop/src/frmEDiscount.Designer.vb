Partial Class frmEDiscount
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel2_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.GridEDiscount = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btn_CheckDis = New Infragistics.Win.Misc.UltraButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSID_Edit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboGroupDis2 = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnAddDM = New Infragistics.Win.Misc.UltraButton
        Me.cboCycle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCommis = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDSMax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDSMin = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PanelGroupDiscount = New System.Windows.Forms.Panel
        Me.GridGroupDis = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenu4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_DelGroupPro = New System.Windows.Forms.ToolStripMenuItem
        Me.CollapsibleSplitter3 = New NJFLib.Controls.CollapsibleSplitter
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btn_CheckGroup = New Infragistics.Win.Misc.UltraButton
        Me.cboGroupDis = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Del = New System.Windows.Forms.ToolStripMenuItem
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.btnRemove = New Infragistics.Win.Misc.UltraButton
        Me.btnAddDisGroup = New Infragistics.Win.Misc.UltraButton
        Me.btnDelDisGroup = New Infragistics.Win.Misc.UltraButton
        Me.CollapsibleSplitter2 = New NJFLib.Controls.CollapsibleSplitter
        Me.PanelGroupPro = New System.Windows.Forms.Panel
        Me.GridGroupPro = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenu3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddGroupPro = New System.Windows.Forms.ToolStripMenuItem
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GridEmp = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenu2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Del2 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel2_Fill_Panel.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.GridEDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.txtSID_Edit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroupDis2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDSMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDSMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.PanelGroupDiscount.SuspendLayout()
        CType(Me.GridGroupDis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.cboGroupDis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        Me.PanelGroupPro.SuspendLayout()
        CType(Me.GridGroupPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.GridEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 26)
        Me.Panel1.TabIndex = 0
        '
        'lblTitle
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.Image = My.Resources.Resources.percent
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance1
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(794, 26)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Chiết khấu nhân viên"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelBottom)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 520)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(794, 36)
        Me.Panel3.TabIndex = 0
        '
        'LabelBottom
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 8.0!
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance2
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 0)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(794, 36)
        Me.LabelBottom.TabIndex = 44
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel2_Fill_Panel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(794, 494)
        Me.Panel2.TabIndex = 2
        '
        'Panel2_Fill_Panel
        '
        Me.Panel2_Fill_Panel.Controls.Add(Me.Panel7)
        Me.Panel2_Fill_Panel.Controls.Add(Me.Panel6)
        Me.Panel2_Fill_Panel.Controls.Add(Me.Panel5)
        Me.Panel2_Fill_Panel.Controls.Add(Me.CollapsibleSplitter1)
        Me.Panel2_Fill_Panel.Controls.Add(Me.Panel4)
        Me.Panel2_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel2_Fill_Panel.Name = "Panel2_Fill_Panel"
        Me.Panel2_Fill_Panel.Size = New System.Drawing.Size(794, 494)
        Me.Panel2_Fill_Panel.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.GridEDiscount)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(222, 269)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.Panel7.Size = New System.Drawing.Size(572, 225)
        Me.Panel7.TabIndex = 2
        '
        'GridEDiscount
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Me.GridEDiscount.DisplayLayout.Appearance = Appearance3
        Me.GridEDiscount.DisplayLayout.AutoFitStyle = CType(2, Infragistics.Win.UltraWinGrid.AutoFitStyle)
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance4
        Me.GridEDiscount.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridEDiscount.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridEDiscount.DisplayLayout.GroupByBox.Hidden = True
        Me.GridEDiscount.DisplayLayout.InterBandSpacing = 10
        Me.GridEDiscount.DisplayLayout.MaxColScrollRegions = 1
        Me.GridEDiscount.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridEDiscount.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.RoyalBlue
        Appearance6.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.GridEDiscount.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.GridEDiscount.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridEDiscount.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridEDiscount.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridEDiscount.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.GridEDiscount.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Me.GridEDiscount.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridEDiscount.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridEDiscount.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridEDiscount.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridEDiscount.DisplayLayout.Override.FilterRowAppearance = Appearance8
        Me.GridEDiscount.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance9.BackColor = System.Drawing.Color.AliceBlue
        Appearance9.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridEDiscount.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.GridEDiscount.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance10.BackColor = System.Drawing.Color.AliceBlue
        Me.GridEDiscount.DisplayLayout.Override.RowAlternateAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.AliceBlue
        Appearance11.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridEDiscount.DisplayLayout.Override.RowSelectorAppearance = Appearance11
        Me.GridEDiscount.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridEDiscount.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridEDiscount.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.GridEDiscount.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.GridEDiscount.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridEDiscount.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridEDiscount.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridEDiscount.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridEDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEDiscount.Location = New System.Drawing.Point(0, 20)
        Me.GridEDiscount.Name = "GridEDiscount"
        Me.GridEDiscount.Size = New System.Drawing.Size(572, 205)
        Me.GridEDiscount.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(6, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Thông tin chiết khấu"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btn_CheckDis)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.txtSID_Edit)
        Me.Panel6.Controls.Add(Me.cboGroupDis2)
        Me.Panel6.Controls.Add(Me.btnAddDM)
        Me.Panel6.Controls.Add(Me.cboCycle)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.txtCommis)
        Me.Panel6.Controls.Add(Me.txtDSMax)
        Me.Panel6.Controls.Add(Me.txtDSMin)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(222, 196)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(572, 73)
        Me.Panel6.TabIndex = 1
        '
        'btn_CheckDis
        '
        Appearance13.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.Image = My.Resources.Resources.check
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btn_CheckDis.Appearance = Appearance13
        Me.btn_CheckDis.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance14.BackColor = System.Drawing.Color.Yellow
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btn_CheckDis.HotTrackAppearance = Appearance14
        Me.btn_CheckDis.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_CheckDis.Location = New System.Drawing.Point(491, 7)
        Me.btn_CheckDis.Name = "btn_CheckDis"
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btn_CheckDis.PressedAppearance = Appearance15
        Me.btn_CheckDis.Size = New System.Drawing.Size(80, 46)
        Me.btn_CheckDis.TabIndex = 12
        Me.btn_CheckDis.Text = "Kiểm tra"
        Me.btn_CheckDis.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn_CheckDis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(243, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(171, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Doanh số Max là 0: không giới hạn"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSID_Edit
        '
        Me.txtSID_Edit.Location = New System.Drawing.Point(52, 7)
        Me.txtSID_Edit.Name = "txtSID_Edit"
        Me.txtSID_Edit.Size = New System.Drawing.Size(18, 22)
        Me.txtSID_Edit.TabIndex = 9
        Me.txtSID_Edit.Visible = False
        '
        'cboGroupDis2
        '
        Me.cboGroupDis2.AutoSize = False
        Me.cboGroupDis2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroupDis2.DisplayLayout.Appearance = Appearance16
        Me.cboGroupDis2.DisplayLayout.AutoFitStyle = CType(2, Infragistics.Win.UltraWinGrid.AutoFitStyle)
        UltraGridBand2.ColHeadersVisible = False
        Me.cboGroupDis2.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboGroupDis2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroupDis2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupDis2.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupDis2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.cboGroupDis2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BackColor2 = System.Drawing.SystemColors.Control
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupDis2.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.cboGroupDis2.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroupDis2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroupDis2.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroupDis2.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.cboGroupDis2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroupDis2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroupDis2.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.cboGroupDis2.DisplayLayout.Override.CellAppearance = Appearance23
        Me.cboGroupDis2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroupDis2.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupDis2.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance25.TextHAlignAsString = "Left"
        Me.cboGroupDis2.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.cboGroupDis2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroupDis2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cboGroupDis2.DisplayLayout.Override.RowAppearance = Appearance26
        Me.cboGroupDis2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroupDis2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.cboGroupDis2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroupDis2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroupDis2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroupDis2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboGroupDis2.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboGroupDis2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroupDis2.Location = New System.Drawing.Point(226, 7)
        Me.cboGroupDis2.Name = "cboGroupDis2"
        Me.cboGroupDis2.Size = New System.Drawing.Size(78, 22)
        Me.cboGroupDis2.TabIndex = 1
        '
        'btnAddDM
        '
        Appearance28.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance28.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.Image = My.Resources.Resources.down
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAddDM.Appearance = Appearance28
        Me.btnAddDM.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance29.BackColor = System.Drawing.Color.Yellow
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAddDM.HotTrackAppearance = Appearance29
        Me.btnAddDM.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAddDM.Location = New System.Drawing.Point(445, 7)
        Me.btnAddDM.Name = "btnAddDM"
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.White
        Appearance30.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnAddDM.PressedAppearance = Appearance30
        Me.btnAddDM.Size = New System.Drawing.Size(45, 46)
        Me.btnAddDM.TabIndex = 5
        Me.btnAddDM.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAddDM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboCycle
        '
        Me.cboCycle.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboCycle.Location = New System.Drawing.Point(76, 7)
        Me.cboCycle.Name = "cboCycle"
        Me.cboCycle.Size = New System.Drawing.Size(96, 22)
        Me.cboCycle.SyncWithCurrencyManager = False
        Me.cboCycle.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(307, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Hoa hồng(%)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(231, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Doanh số Max"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Doanh số Min"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(175, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Nhóm CK"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Chu kỳ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCommis
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.txtCommis.Appearance = Appearance31
        Me.txtCommis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommis.Location = New System.Drawing.Point(385, 7)
        Me.txtCommis.MaxLength = 50
        Me.txtCommis.Name = "txtCommis"
        Me.txtCommis.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCommis.Size = New System.Drawing.Size(59, 22)
        Me.txtCommis.TabIndex = 2
        Me.txtCommis.Text = "0"
        '
        'txtDSMax
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.txtDSMax.Appearance = Appearance32
        Me.txtDSMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDSMax.Location = New System.Drawing.Point(310, 31)
        Me.txtDSMax.MaxLength = 50
        Me.txtDSMax.Name = "txtDSMax"
        Me.txtDSMax.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDSMax.Size = New System.Drawing.Size(134, 22)
        Me.txtDSMax.TabIndex = 4
        Me.txtDSMax.Text = "0"
        '
        'txtDSMin
        '
        Appearance33.TextHAlignAsString = "Right"
        Me.txtDSMin.Appearance = Appearance33
        Me.txtDSMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDSMin.Location = New System.Drawing.Point(76, 31)
        Me.txtDSMin.MaxLength = 50
        Me.txtDSMin.Name = "txtDSMin"
        Me.txtDSMin.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDSMin.Size = New System.Drawing.Size(130, 22)
        Me.txtDSMin.TabIndex = 3
        Me.txtDSMin.Text = "1"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PanelGroupDiscount)
        Me.Panel5.Controls.Add(Me.CollapsibleSplitter3)
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.CollapsibleSplitter2)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.PanelGroupPro)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(222, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.Panel5.Size = New System.Drawing.Size(572, 196)
        Me.Panel5.TabIndex = 0
        '
        'PanelGroupDiscount
        '
        Me.PanelGroupDiscount.Controls.Add(Me.GridGroupDis)
        Me.PanelGroupDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGroupDiscount.Location = New System.Drawing.Point(355, 20)
        Me.PanelGroupDiscount.Name = "PanelGroupDiscount"
        Me.PanelGroupDiscount.Size = New System.Drawing.Size(217, 176)
        Me.PanelGroupDiscount.TabIndex = 9
        '
        'GridGroupDis
        '
        Me.GridGroupDis.ContextMenuStrip = Me.ctMenu4
        Appearance34.BackColor = System.Drawing.Color.White
        Me.GridGroupDis.DisplayLayout.Appearance = Appearance34
        Me.GridGroupDis.DisplayLayout.AutoFitStyle = CType(2, Infragistics.Win.UltraWinGrid.AutoFitStyle)
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance35
        Me.GridGroupDis.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridGroupDis.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridGroupDis.DisplayLayout.GroupByBox.Hidden = True
        Me.GridGroupDis.DisplayLayout.InterBandSpacing = 10
        Me.GridGroupDis.DisplayLayout.MaxColScrollRegions = 1
        Me.GridGroupDis.DisplayLayout.MaxRowScrollRegions = 1
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridGroupDis.DisplayLayout.Override.ActiveCellAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.RoyalBlue
        Appearance37.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.White
        Me.GridGroupDis.DisplayLayout.Override.ActiveRowAppearance = Appearance37
        Me.GridGroupDis.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridGroupDis.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridGroupDis.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridGroupDis.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Me.GridGroupDis.DisplayLayout.Override.CardAreaAppearance = Appearance38
        Me.GridGroupDis.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridGroupDis.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridGroupDis.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridGroupDis.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridGroupDis.DisplayLayout.Override.FilterRowAppearance = Appearance39
        Me.GridGroupDis.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance40.BackColor = System.Drawing.Color.AliceBlue
        Appearance40.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridGroupDis.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.GridGroupDis.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance41.BackColor = System.Drawing.Color.AliceBlue
        Me.GridGroupDis.DisplayLayout.Override.RowAlternateAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.AliceBlue
        Appearance42.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridGroupDis.DisplayLayout.Override.RowSelectorAppearance = Appearance42
        Me.GridGroupDis.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridGroupDis.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridGroupDis.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.ForeColor = System.Drawing.Color.Black
        Me.GridGroupDis.DisplayLayout.Override.SelectedRowAppearance = Appearance43
        Me.GridGroupDis.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridGroupDis.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridGroupDis.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridGroupDis.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridGroupDis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGroupDis.Location = New System.Drawing.Point(0, 0)
        Me.GridGroupDis.Name = "GridGroupDis"
        Me.GridGroupDis.Size = New System.Drawing.Size(217, 176)
        Me.GridGroupDis.TabIndex = 0
        '
        'ctMenu4
        '
        Me.ctMenu4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_DelGroupPro})
        Me.ctMenu4.Name = "ctMenuProduct"
        Me.ctMenu4.Size = New System.Drawing.Size(114, 26)
        '
        'T_DelGroupPro
        '
        Me.T_DelGroupPro.Image = My.Resources.Resources.del_32
        Me.T_DelGroupPro.Name = "T_DelGroupPro"
        Me.T_DelGroupPro.Size = New System.Drawing.Size(113, 22)
        Me.T_DelGroupPro.Text = "Xóa <<"
        '
        'CollapsibleSplitter3
        '
        Me.CollapsibleSplitter3.AnimationDelay = 20
        Me.CollapsibleSplitter3.AnimationStep = 20
        Me.CollapsibleSplitter3.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter3.ControlToHide = Me.Panel8
        Me.CollapsibleSplitter3.ExpandParentForm = False
        Me.CollapsibleSplitter3.Location = New System.Drawing.Point(347, 20)
        Me.CollapsibleSplitter3.Name = "CollapsibleSplitter3"
        Me.CollapsibleSplitter3.TabIndex = 11
        Me.CollapsibleSplitter3.TabStop = False
        Me.CollapsibleSplitter3.UseAnimations = False
        Me.CollapsibleSplitter3.VisualStyle = CType(0, NJFLib.Controls.VisualStyles)
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btn_CheckGroup)
        Me.Panel8.Controls.Add(Me.cboGroupDis)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.btnAdd)
        Me.Panel8.Controls.Add(Me.btnRemove)
        Me.Panel8.Controls.Add(Me.btnAddDisGroup)
        Me.Panel8.Controls.Add(Me.btnDelDisGroup)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(243, 20)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(104, 176)
        Me.Panel8.TabIndex = 1
        '
        'btn_CheckGroup
        '
        Appearance44.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance44.BackColor2 = System.Drawing.Color.White
        Appearance44.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance44.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.Image = My.Resources.Resources.check
        Appearance44.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btn_CheckGroup.Appearance = Appearance44
        Me.btn_CheckGroup.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance45.BackColor = System.Drawing.Color.Yellow
        Appearance45.BackColor2 = System.Drawing.Color.White
        Appearance45.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btn_CheckGroup.HotTrackAppearance = Appearance45
        Me.btn_CheckGroup.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_CheckGroup.Location = New System.Drawing.Point(3, 130)
        Me.btn_CheckGroup.Name = "btn_CheckGroup"
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btn_CheckGroup.PressedAppearance = Appearance46
        Me.btn_CheckGroup.Size = New System.Drawing.Size(97, 42)
        Me.btn_CheckGroup.TabIndex = 11
        Me.btn_CheckGroup.Text = "Kiểm tra"
        Me.btn_CheckGroup.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn_CheckGroup.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboGroupDis
        '
        Me.cboGroupDis.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboGroupDis.ContextMenuStrip = Me.ctMenu
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroupDis.DisplayLayout.Appearance = Appearance47
        Me.cboGroupDis.DisplayLayout.AutoFitStyle = CType(2, Infragistics.Win.UltraWinGrid.AutoFitStyle)
        UltraGridBand4.ColHeadersVisible = False
        Me.cboGroupDis.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboGroupDis.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroupDis.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupDis.DisplayLayout.GroupByBox.Appearance = Appearance48
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupDis.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance49
        Me.cboGroupDis.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance50.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance50.BackColor2 = System.Drawing.SystemColors.Control
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupDis.DisplayLayout.GroupByBox.PromptAppearance = Appearance50
        Me.cboGroupDis.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroupDis.DisplayLayout.MaxRowScrollRegions = 1
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroupDis.DisplayLayout.Override.ActiveCellAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroupDis.DisplayLayout.Override.ActiveRowAppearance = Appearance52
        Me.cboGroupDis.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroupDis.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroupDis.DisplayLayout.Override.CardAreaAppearance = Appearance53
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Appearance54.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.cboGroupDis.DisplayLayout.Override.CellAppearance = Appearance54
        Me.cboGroupDis.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroupDis.DisplayLayout.Override.CellPadding = 0
        Appearance55.BackColor = System.Drawing.SystemColors.Control
        Appearance55.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance55.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance55.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupDis.DisplayLayout.Override.GroupByRowAppearance = Appearance55
        Appearance56.TextHAlignAsString = "Left"
        Me.cboGroupDis.DisplayLayout.Override.HeaderAppearance = Appearance56
        Me.cboGroupDis.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroupDis.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.cboGroupDis.DisplayLayout.Override.RowAppearance = Appearance57
        Me.cboGroupDis.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance58.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroupDis.DisplayLayout.Override.TemplateAddRowAppearance = Appearance58
        Me.cboGroupDis.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroupDis.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroupDis.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroupDis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboGroupDis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroupDis.Location = New System.Drawing.Point(3, 20)
        Me.cboGroupDis.Name = "cboGroupDis"
        Me.cboGroupDis.Size = New System.Drawing.Size(97, 23)
        Me.cboGroupDis.TabIndex = 0
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Del})
        Me.ctMenu.Name = "ctMenuProduct"
        Me.ctMenu.Size = New System.Drawing.Size(148, 26)
        '
        'T_Del
        '
        Me.T_Del.Image = My.Resources.Resources.del_32
        Me.T_Del.Name = "T_Del"
        Me.T_Del.Size = New System.Drawing.Size(147, 22)
        Me.T_Del.Text = "Xóa nhóm CK"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Nhóm CK"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAdd
        '
        Appearance59.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance59.BackColor2 = System.Drawing.Color.White
        Appearance59.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance59.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Appearance = Appearance59
        Me.btnAdd.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance60.BackColor = System.Drawing.Color.Yellow
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAdd.HotTrackAppearance = Appearance60
        Me.btnAdd.Location = New System.Drawing.Point(3, 72)
        Me.btnAdd.Name = "btnAdd"
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.White
        Appearance61.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnAdd.PressedAppearance = Appearance61
        Me.btnAdd.Size = New System.Drawing.Size(97, 25)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = ">>"
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRemove
        '
        Appearance62.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance62.BackColor2 = System.Drawing.Color.White
        Appearance62.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance62.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.Black
        Me.btnRemove.Appearance = Appearance62
        Me.btnRemove.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance63.BackColor = System.Drawing.Color.Yellow
        Appearance63.BackColor2 = System.Drawing.Color.White
        Appearance63.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnRemove.HotTrackAppearance = Appearance63
        Me.btnRemove.Location = New System.Drawing.Point(3, 97)
        Me.btnRemove.Name = "btnRemove"
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance64.BackColor2 = System.Drawing.Color.White
        Appearance64.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnRemove.PressedAppearance = Appearance64
        Me.btnRemove.Size = New System.Drawing.Size(97, 25)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.Text = "<<"
        Me.btnRemove.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRemove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnAddDisGroup
        '
        Appearance65.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance65.BackColor2 = System.Drawing.Color.White
        Appearance65.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance65.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance65.FontData.BoldAsString = "False"
        Appearance65.ForeColor = System.Drawing.Color.Black
        Appearance65.TextHAlignAsString = "Center"
        Me.btnAddDisGroup.Appearance = Appearance65
        Me.btnAddDisGroup.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnAddDisGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance66.BackColor = System.Drawing.Color.Yellow
        Appearance66.BackColor2 = System.Drawing.Color.White
        Appearance66.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAddDisGroup.HotTrackAppearance = Appearance66
        Me.btnAddDisGroup.Location = New System.Drawing.Point(3, 44)
        Me.btnAddDisGroup.Name = "btnAddDisGroup"
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.White
        Appearance67.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnAddDisGroup.PressedAppearance = Appearance67
        Me.btnAddDisGroup.Size = New System.Drawing.Size(47, 20)
        Me.btnAddDisGroup.TabIndex = 3
        Me.btnAddDisGroup.Text = "&Thêm"
        Me.btnAddDisGroup.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAddDisGroup.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDelDisGroup
        '
        Appearance68.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance68.BackColor2 = System.Drawing.Color.White
        Appearance68.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance68.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance68.FontData.BoldAsString = "False"
        Appearance68.ForeColor = System.Drawing.Color.Black
        Appearance68.TextHAlignAsString = "Center"
        Me.btnDelDisGroup.Appearance = Appearance68
        Me.btnDelDisGroup.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnDelDisGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance69.BackColor = System.Drawing.Color.Yellow
        Appearance69.BackColor2 = System.Drawing.Color.White
        Appearance69.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnDelDisGroup.HotTrackAppearance = Appearance69
        Me.btnDelDisGroup.Location = New System.Drawing.Point(53, 44)
        Me.btnDelDisGroup.Name = "btnDelDisGroup"
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance70.BackColor2 = System.Drawing.Color.White
        Appearance70.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnDelDisGroup.PressedAppearance = Appearance70
        Me.btnDelDisGroup.Size = New System.Drawing.Size(47, 20)
        Me.btnDelDisGroup.TabIndex = 4
        Me.btnDelDisGroup.Text = "&Xóa"
        Me.btnDelDisGroup.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDelDisGroup.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CollapsibleSplitter2
        '
        Me.CollapsibleSplitter2.AnimationDelay = 20
        Me.CollapsibleSplitter2.AnimationStep = 20
        Me.CollapsibleSplitter2.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter2.ControlToHide = Me.PanelGroupPro
        Me.CollapsibleSplitter2.ExpandParentForm = False
        Me.CollapsibleSplitter2.Location = New System.Drawing.Point(235, 20)
        Me.CollapsibleSplitter2.Name = "CollapsibleSplitter2"
        Me.CollapsibleSplitter2.TabIndex = 10
        Me.CollapsibleSplitter2.TabStop = False
        Me.CollapsibleSplitter2.UseAnimations = False
        Me.CollapsibleSplitter2.VisualStyle = CType(0, NJFLib.Controls.VisualStyles)
        '
        'PanelGroupPro
        '
        Me.PanelGroupPro.Controls.Add(Me.GridGroupPro)
        Me.PanelGroupPro.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelGroupPro.Location = New System.Drawing.Point(0, 20)
        Me.PanelGroupPro.Name = "PanelGroupPro"
        Me.PanelGroupPro.Size = New System.Drawing.Size(235, 176)
        Me.PanelGroupPro.TabIndex = 0
        '
        'GridGroupPro
        '
        Me.GridGroupPro.ContextMenuStrip = Me.ctMenu3
        Appearance71.BackColor = System.Drawing.Color.White
        Me.GridGroupPro.DisplayLayout.Appearance = Appearance71
        Me.GridGroupPro.DisplayLayout.AutoFitStyle = CType(2, Infragistics.Win.UltraWinGrid.AutoFitStyle)
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance72.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance72
        Me.GridGroupPro.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridGroupPro.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridGroupPro.DisplayLayout.GroupByBox.Hidden = True
        Me.GridGroupPro.DisplayLayout.InterBandSpacing = 10
        Me.GridGroupPro.DisplayLayout.MaxColScrollRegions = 1
        Me.GridGroupPro.DisplayLayout.MaxRowScrollRegions = 1
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridGroupPro.DisplayLayout.Override.ActiveCellAppearance = Appearance73
        Appearance74.BackColor = System.Drawing.Color.RoyalBlue
        Appearance74.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance74.FontData.BoldAsString = "True"
        Appearance74.ForeColor = System.Drawing.Color.White
        Me.GridGroupPro.DisplayLayout.Override.ActiveRowAppearance = Appearance74
        Me.GridGroupPro.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridGroupPro.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridGroupPro.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridGroupPro.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance75.BackColor = System.Drawing.Color.Transparent
        Me.GridGroupPro.DisplayLayout.Override.CardAreaAppearance = Appearance75
        Me.GridGroupPro.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridGroupPro.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridGroupPro.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridGroupPro.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridGroupPro.DisplayLayout.Override.FilterRowAppearance = Appearance76
        Me.GridGroupPro.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance77.BackColor = System.Drawing.Color.AliceBlue
        Appearance77.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.FontData.BoldAsString = "True"
        Appearance77.TextHAlignAsString = "Left"
        Appearance77.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridGroupPro.DisplayLayout.Override.HeaderAppearance = Appearance77
        Me.GridGroupPro.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance78.BackColor = System.Drawing.Color.AliceBlue
        Me.GridGroupPro.DisplayLayout.Override.RowAlternateAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.Color.AliceBlue
        Appearance79.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridGroupPro.DisplayLayout.Override.RowSelectorAppearance = Appearance79
        Me.GridGroupPro.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridGroupPro.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridGroupPro.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance80.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance80.ForeColor = System.Drawing.Color.Black
        Me.GridGroupPro.DisplayLayout.Override.SelectedRowAppearance = Appearance80
        Me.GridGroupPro.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridGroupPro.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridGroupPro.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridGroupPro.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridGroupPro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGroupPro.Location = New System.Drawing.Point(0, 0)
        Me.GridGroupPro.Name = "GridGroupPro"
        Me.GridGroupPro.Size = New System.Drawing.Size(235, 176)
        Me.GridGroupPro.TabIndex = 0
        '
        'ctMenu3
        '
        Me.ctMenu3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddGroupPro})
        Me.ctMenu3.Name = "ctMenuProduct"
        Me.ctMenu3.Size = New System.Drawing.Size(125, 26)
        '
        'T_AddGroupPro
        '
        Me.T_AddGroupPro.Image = My.Resources.Resources.add
        Me.T_AddGroupPro.Name = "T_AddGroupPro"
        Me.T_AddGroupPro.Size = New System.Drawing.Size(124, 22)
        Me.T_AddGroupPro.Text = "Thêm >>"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(352, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Danh sách nhóm chiết khấu"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Danh sách nhóm hàng"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.Panel4
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(214, 0)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 3
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = CType(0, NJFLib.Controls.VisualStyles)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.GridEmp)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 20, 3, 0)
        Me.Panel4.Size = New System.Drawing.Size(214, 494)
        Me.Panel4.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Danh sách nhân viên"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridEmp
        '
        Appearance81.BackColor = System.Drawing.Color.White
        Me.GridEmp.DisplayLayout.Appearance = Appearance81
        Me.GridEmp.DisplayLayout.AutoFitStyle = CType(2, Infragistics.Win.UltraWinGrid.AutoFitStyle)
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance82.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance82
        Me.GridEmp.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridEmp.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridEmp.DisplayLayout.GroupByBox.Hidden = True
        Me.GridEmp.DisplayLayout.InterBandSpacing = 10
        Me.GridEmp.DisplayLayout.MaxColScrollRegions = 1
        Me.GridEmp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance83.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridEmp.DisplayLayout.Override.ActiveCellAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.Color.RoyalBlue
        Appearance84.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.FontData.BoldAsString = "True"
        Appearance84.ForeColor = System.Drawing.Color.White
        Me.GridEmp.DisplayLayout.Override.ActiveRowAppearance = Appearance84
        Me.GridEmp.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridEmp.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridEmp.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridEmp.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance85.BackColor = System.Drawing.Color.Transparent
        Me.GridEmp.DisplayLayout.Override.CardAreaAppearance = Appearance85
        Me.GridEmp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridEmp.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridEmp.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridEmp.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridEmp.DisplayLayout.Override.FilterRowAppearance = Appearance86
        Me.GridEmp.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance87.BackColor = System.Drawing.Color.AliceBlue
        Appearance87.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.TextHAlignAsString = "Left"
        Appearance87.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridEmp.DisplayLayout.Override.HeaderAppearance = Appearance87
        Me.GridEmp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance88.BackColor = System.Drawing.Color.AliceBlue
        Me.GridEmp.DisplayLayout.Override.RowAlternateAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.Color.AliceBlue
        Appearance89.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridEmp.DisplayLayout.Override.RowSelectorAppearance = Appearance89
        Me.GridEmp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridEmp.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridEmp.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance90.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.ForeColor = System.Drawing.Color.Black
        Me.GridEmp.DisplayLayout.Override.SelectedRowAppearance = Appearance90
        Me.GridEmp.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridEmp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridEmp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridEmp.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridEmp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEmp.Location = New System.Drawing.Point(0, 20)
        Me.GridEmp.Name = "GridEmp"
        Me.GridEmp.Size = New System.Drawing.Size(211, 474)
        Me.GridEmp.TabIndex = 0
        '
        'ctMenu2
        '
        Me.ctMenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Del2, Me.T_Edit})
        Me.ctMenu2.Name = "ctMenuProduct"
        Me.ctMenu2.Size = New System.Drawing.Size(153, 70)
        '
        'T_Del2
        '
        Me.T_Del2.Image = My.Resources.Resources.del_32
        Me.T_Del2.Name = "T_Del2"
        Me.T_Del2.Size = New System.Drawing.Size(152, 22)
        Me.T_Del2.Text = "Xóa định mức"
        '
        'T_Edit
        '
        Me.T_Edit.Image = My.Resources.Resources.edit1
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.Size = New System.Drawing.Size(152, 22)
        Me.T_Edit.Text = "Hiệu chỉnh"
        '
        'frmEDiscount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 556)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmEDiscount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.trade"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.GridEDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.txtSID_Edit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroupDis2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCycle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDSMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDSMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanelGroupDiscount.ResumeLayout(False)
        CType(Me.GridGroupDis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.cboGroupDis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        Me.PanelGroupPro.ResumeLayout(False)
        CType(Me.GridGroupPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.GridEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
