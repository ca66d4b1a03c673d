<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBeginProduct
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.cmbStore = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdateBeginHQ = New System.Windows.Forms.ToolStripMenuItem
        Me.Exp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LinkKhoHang = New System.Windows.Forms.LinkLabel
        Me.LinkNhomHang = New System.Windows.Forms.LinkLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.SizeInPoints = 12.0!
        Appearance30.Image = My.Resources.Resources.CapNhapGiaHH
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance30
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(987, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Hàng hóa đầu kỳ"
        '
        'btnSave
        '
        Appearance35.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance35.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.Black
        Appearance35.Image = My.Resources.Resources.disk_blue
        Me.btnSave.Appearance = Appearance35
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Appearance34.BackColor = System.Drawing.Color.Yellow
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSave.HotTrackAppearance = Appearance34
        Me.btnSave.Location = New System.Drawing.Point(573, 18)
        Me.btnSave.Name = "btnSave"
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.White
        Appearance37.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnSave.PressedAppearance = Appearance37
        Me.btnSave.Size = New System.Drawing.Size(111, 26)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Cập nhập(F2)"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Cập nhập")
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmbStore
        '
        Me.cmbStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStore.DisplayLayout.Appearance = Appearance36
        Me.cmbStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbStore.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.cmbStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.cmbStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStore.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStore.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.cmbStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStore.DisplayLayout.Override.CellAppearance = Appearance5
        Me.cmbStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbStore.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Left"
        Me.cmbStore.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.cmbStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cmbStore.DisplayLayout.Override.RowAppearance = Appearance1
        Me.cmbStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.cmbStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbStore.Location = New System.Drawing.Point(76, 19)
        Me.cmbStore.Name = "cmbStore"
        Me.cmbStore.Size = New System.Drawing.Size(200, 23)
        Me.cmbStore.TabIndex = 1
        '
        'cboGroup
        '
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance2
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance21
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance38.BackColor = System.Drawing.SystemColors.Control
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance38
        Appearance22.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance39
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance6
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboGroup.Location = New System.Drawing.Point(367, 19)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(200, 23)
        Me.cboGroup.TabIndex = 3
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_Del, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripMenuItem1, Me.T_Layout, Me.T_Search, Me.ToolStripMenuItem2, Me.T_Import, Me.T_Export, Me.ResetAllToolStripMenuItem, Me.T_UpdateBeginHQ})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(206, 264)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(205, 22)
        Me.T_View.Text = "Xem/Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(205, 22)
        Me.T_Add.Text = "Thêm mới hàng hóa"
        '
        'T_Del
        '
        Me.T_Del.ForeColor = System.Drawing.Color.Navy
        Me.T_Del.Image = My.Resources.Resources.exit_child
        Me.T_Del.Name = "T_Del"
        Me.T_Del.ShortcutKeyDisplayString = "Del"
        Me.T_Del.Size = New System.Drawing.Size(205, 22)
        Me.T_Del.Text = "Xóa hàng hóa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(202, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(205, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(205, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(202, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(205, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(205, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(202, 6)
        '
        'T_Import
        '
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = My.Resources.Resources.import2
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = "Ctrl+I"
        Me.T_Import.Size = New System.Drawing.Size(205, 22)
        Me.T_Import.Text = "Nhập từ Excel"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(205, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'ResetAllToolStripMenuItem
        '
        Me.ResetAllToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ResetAllToolStripMenuItem.Name = "ResetAllToolStripMenuItem"
        Me.ResetAllToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ResetAllToolStripMenuItem.Text = "Xóa số liệu về zero"
        '
        'T_UpdateBeginHQ
        '
        Me.T_UpdateBeginHQ.ForeColor = System.Drawing.Color.Navy
        Me.T_UpdateBeginHQ.Image = My.Resources.Resources.package32
        Me.T_UpdateBeginHQ.Name = "T_UpdateBeginHQ"
        Me.T_UpdateBeginHQ.Size = New System.Drawing.Size(205, 22)
        Me.T_UpdateBeginHQ.Text = "Cập nhật đầu kỳ lên HQ"
        '
        'Exp
        '
        Me.Exp.FileLimitBehaviour = Infragistics.Win.UltraWinGrid.ExcelExport.FileLimitBehaviour.TruncateData
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance41.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance41
        Me.UltraGroupBox2.Controls.Add(Me.LinkKhoHang)
        Me.UltraGroupBox2.Controls.Add(Me.LinkNhomHang)
        Me.UltraGroupBox2.Controls.Add(Me.btnSave)
        Me.UltraGroupBox2.Controls.Add(Me.cmbStore)
        Me.UltraGroupBox2.Controls.Add(Me.cboGroup)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 23)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(987, 51)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Điều kiện lọc"
        '
        'LinkKhoHang
        '
        Me.LinkKhoHang.AutoSize = True
        Me.LinkKhoHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkKhoHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkKhoHang.Location = New System.Drawing.Point(12, 22)
        Me.LinkKhoHang.Name = "LinkKhoHang"
        Me.LinkKhoHang.Size = New System.Drawing.Size(52, 13)
        Me.LinkKhoHang.TabIndex = 9
        Me.LinkKhoHang.TabStop = True
        Me.LinkKhoHang.Text = "Kho hàng"
        '
        'LinkNhomHang
        '
        Me.LinkNhomHang.AutoSize = True
        Me.LinkNhomHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkNhomHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkNhomHang.Location = New System.Drawing.Point(300, 23)
        Me.LinkNhomHang.Name = "LinkNhomHang"
        Me.LinkNhomHang.Size = New System.Drawing.Size(61, 13)
        Me.LinkNhomHang.TabIndex = 8
        Me.LinkNhomHang.TabStop = True
        Me.LinkNhomHang.Text = "Nhóm hàng"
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
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 556)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(987, 30)
        Me.UltraLabel2.TabIndex = 5
        '
        'Grid
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance31
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance23.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance23
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance24.BackColor = System.Drawing.Color.RoyalBlue
        Appearance24.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance27
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance26.BackColor = System.Drawing.Color.AliceBlue
        Appearance26.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.TextHAlignAsString = "Left"
        Appearance26.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance28.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.AliceBlue
        Appearance29.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance29
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance33
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 74)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(987, 482)
        Me.Grid.TabIndex = 6
        '
        'GridUnit
        '
        Appearance32.BackColor = System.Drawing.Color.White
        Appearance32.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance32
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.Location = New System.Drawing.Point(373, 257)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(241, 72)
        Me.GridUnit.TabIndex = 7
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'FrmBeginProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(987, 586)
        Me.Controls.Add(Me.GridUnit)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBeginProduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Exp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents LinkKhoHang As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkNhomHang As System.Windows.Forms.LinkLabel
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdateBeginHQ As System.Windows.Forms.ToolStripMenuItem
End Class
