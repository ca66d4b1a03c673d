<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOutcome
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim btnAdd_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim btnEdit_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim btnDel_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim btnview_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim labelTool5 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim cboTime_Tool As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim btnReason_Tool As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("btnReason")
        Dim cboReason_Tool As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboReason")
        Dim lblMethod_Tool As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblMethod")
        Dim cboMethod_Tool As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboMethod")
        Dim btnAdd_Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnEdit_Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnDel_Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim labelTool6 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim cboTime_Tool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim btnReason_Tool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("btnReason")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnview_Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMethod_Tool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblMethod")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnRefresh_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim cboMethod_Tool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboMethod")
        Dim ValueList_5 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim cboReason_Tool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboReason")
        Dim ValueList_3 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem0 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BorderAppearance_10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAED2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorScreen = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendDataHQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Updatestate = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Duyet = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Boduyet = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAED = New System.Windows.Forms.ToolStripSeparator()
        Me.Exp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.PanelAll = New System.Windows.Forms.Panel()
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me._PanelAll_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PanelAll_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelAll_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelAll_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.LabelStatus = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExit = New Infragistics.Win.Misc.UltraButton()
        Me.ctMenu.SuspendLayout()
        Me.PanelAll.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.SeparatorAED2, Me.T_Layout, Me.T_Print, Me.T_Search, Me.SeparatorScreen, Me.T_Export, Me.SendDataHQToolStripMenuItem, Me.T_Updatestate})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(186, 264)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(185, 22)
        Me.T_View.Text = "Xem/Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(185, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(185, 22)
        Me.T_DEL.Text = "Xóa phiếu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(182, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(185, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(185, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'SeparatorAED2
        '
        Me.SeparatorAED2.Name = "SeparatorAED2"
        Me.SeparatorAED2.Size = New System.Drawing.Size(182, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(185, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(185, 22)
        Me.T_Print.Text = "In ấn"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(185, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'SeparatorScreen
        '
        Me.SeparatorScreen.Name = "SeparatorScreen"
        Me.SeparatorScreen.Size = New System.Drawing.Size(182, 6)
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(185, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'SendDataHQToolStripMenuItem
        '
        Me.SendDataHQToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendAllToolStripMenuItem, Me.NoneToolStripMenuItem, Me.SelectToolStripMenuItem})
        Me.SendDataHQToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.SendDataHQToolStripMenuItem.Name = "SendDataHQToolStripMenuItem"
        Me.SendDataHQToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SendDataHQToolStripMenuItem.Text = "Gởi dữ liệu HQ"
        '
        'SendAllToolStripMenuItem
        '
        Me.SendAllToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.SendAllToolStripMenuItem.Name = "SendAllToolStripMenuItem"
        Me.SendAllToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SendAllToolStripMenuItem.Text = "Gởi tất cả"
        '
        'NoneToolStripMenuItem
        '
        Me.NoneToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.NoneToolStripMenuItem.Name = "NoneToolStripMenuItem"
        Me.NoneToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.NoneToolStripMenuItem.Text = "Phiếu chưa gởi"
        '
        'SelectToolStripMenuItem
        '
        Me.SelectToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.SelectToolStripMenuItem.Name = "SelectToolStripMenuItem"
        Me.SelectToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SelectToolStripMenuItem.Text = "Các phiếu đang chọn"
        '
        'T_Updatestate
        '
        Me.T_Updatestate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Duyet, Me.T_Boduyet})
        Me.T_Updatestate.Name = "T_Updatestate"
        Me.T_Updatestate.Size = New System.Drawing.Size(185, 22)
        Me.T_Updatestate.Text = "Cập nhật trạng thái"
        '
        'T_Duyet
        '
        Me.T_Duyet.Name = "T_Duyet"
        Me.T_Duyet.Size = New System.Drawing.Size(117, 22)
        Me.T_Duyet.Text = "Duyệt"
        '
        'T_Boduyet
        '
        Me.T_Boduyet.Name = "T_Boduyet"
        Me.T_Boduyet.Size = New System.Drawing.Size(117, 22)
        Me.T_Boduyet.Text = "Bỏ duyệt"
        '
        'SeparatorAED
        '
        Me.SeparatorAED.Name = "SeparatorAED"
        Me.SeparatorAED.Size = New System.Drawing.Size(170, 6)
        '
        'Exp
        '
        Me.Exp.FileLimitBehaviour = Infragistics.Win.UltraWinGrid.ExcelExport.FileLimitBehaviour.TruncateData
        '
        'PanelAll
        '
        Me.PanelAll.Controls.Add(Me.Grid)
        Me.PanelAll.Controls.Add(Me.dtTo)
        Me.PanelAll.Controls.Add(Me.dtFrom)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Left)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Right)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Top)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Bottom)
        Me.PanelAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAll.Location = New System.Drawing.Point(0, 23)
        Me.PanelAll.Name = "PanelAll"
        Me.PanelAll.Size = New System.Drawing.Size(929, 511)
        Me.PanelAll.TabIndex = 1
        '
        'Grid
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance1
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        BorderAppearance_4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = BorderAppearance_4
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        BorderAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        BorderAppearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = BorderAppearance
        BorderAppearance_2.BackColor = System.Drawing.Color.RoyalBlue
        BorderAppearance_2.BackColor2 = System.Drawing.Color.CornflowerBlue
        BorderAppearance_2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        BorderAppearance_2.FontData.BoldAsString = "True"
        BorderAppearance_2.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = BorderAppearance_2
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        BorderAppearance_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = BorderAppearance_3
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.Grid.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        BorderAppearance_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = BorderAppearance_5
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        BorderAppearance_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        BorderAppearance_6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        BorderAppearance_6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        BorderAppearance_6.FontData.BoldAsString = "True"
        BorderAppearance_6.TextHAlignAsString = "Left"
        BorderAppearance_6.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = BorderAppearance_6
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        BorderAppearance_7.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = BorderAppearance_7
        BorderAppearance_8.BackColor = System.Drawing.Color.AliceBlue
        BorderAppearance_8.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        BorderAppearance_8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = BorderAppearance_8
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance2
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 28)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(929, 483)
        Me.Grid.TabIndex = 43
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(668, 101)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(90, 21)
        Me.dtTo.TabIndex = 3
        Me.dtTo.Visible = False
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(635, 55)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(90, 21)
        Me.dtFrom.TabIndex = 4
        Me.dtFrom.Visible = False
        '
        '_PanelAll_Toolbars_Dock_Area_Left
        '
        Me._PanelAll_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelAll_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._PanelAll_Toolbars_Dock_Area_Left.Name = "_PanelAll_Toolbars_Dock_Area_Left"
        Me._PanelAll_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 483)
        Me._PanelAll_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.PanelAll
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        labelTool5.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnAdd_Tool, btnEdit_Tool, btnDel_Tool, btnview_Tool, labelTool5, cboTime_Tool, btnReason_Tool, cboReason_Tool, lblMethod_Tool, cboMethod_Tool})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[False]
        btnAdd_Tool2.SharedProps.AllowMultipleInstances = False
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.Image = My.Resources.Resources.document_new
        Appearance7.TextHAlignAsString = "Left"
        btnAdd_Tool2.SharedProps.AppearancesSmall.Appearance = Appearance7
        btnAdd_Tool2.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        btnAdd_Tool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnAdd_Tool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        btnEdit_Tool2.SharedProps.AllowMultipleInstances = False
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.Image = My.Resources.Resources.edit1
        Appearance8.TextHAlignAsString = "Left"
        btnEdit_Tool2.SharedProps.AppearancesSmall.Appearance = Appearance8
        btnEdit_Tool2.SharedProps.Caption = "Hiệu chỉnh (F6)"
        btnEdit_Tool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnEdit_Tool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        btnDel_Tool2.SharedProps.AllowMultipleInstances = False
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.Image = My.Resources.Resources.exit_child
        Appearance9.TextHAlignAsString = "Left"
        btnDel_Tool2.SharedProps.AppearancesSmall.Appearance = Appearance9
        btnDel_Tool2.SharedProps.Caption = "Xóa (Del)"
        btnDel_Tool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnDel_Tool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.Del
        labelTool6.SharedProps.AllowMultipleInstances = False
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.TextHAlignAsString = "Center"
        labelTool6.SharedProps.AppearancesSmall.Appearance = Appearance17
        labelTool6.SharedProps.Caption = "Thời gian"
        labelTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        cboTime_Tool2.SharedProps.AllowMultipleInstances = False
        cboTime_Tool2.SharedProps.Caption = "Thời gian"
        cboTime_Tool2.SharedProps.Width = 90
        ValueListItem9.DataValue = "ValueListItem0"
        ValueListItem9.DisplayText = "Tất cả"
        ValueListItem10.DataValue = "ValueListItem1"
        ValueListItem10.DisplayText = "Hôm nay"
        ValueListItem11.DataValue = "ValueListItem2"
        ValueListItem11.DisplayText = "Hôm qua"
        ValueListItem12.DataValue = "ValueListItem3"
        ValueListItem12.DisplayText = "Tuần này"
        ValueListItem13.DataValue = "ValueListItem4"
        ValueListItem13.DisplayText = "Tuần trước"
        ValueListItem14.DataValue = "ValueListItem5"
        ValueListItem14.DisplayText = "Tháng này"
        ValueListItem15.DataValue = "ValueListItem6"
        ValueListItem15.DisplayText = "Tháng trước"
        ValueListItem16.DataValue = "ValueListItem7"
        ValueListItem16.DisplayText = "Tùy chọn..."
        ValueList2.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16})
        cboTime_Tool2.ValueList = ValueList2
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.TextHAlignAsString = "Center"
        btnReason_Tool2.SharedProps.AppearancesSmall.Appearance = Appearance18
        btnReason_Tool2.SharedProps.Caption = "Lý do chi"
        btnReason_Tool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.Image = My.Resources.Resources.view
        Appearance10.TextHAlignAsString = "Left"
        btnview_Tool2.SharedProps.AppearancesSmall.Appearance = Appearance10
        btnview_Tool2.SharedProps.Caption = "Xem (Ctrl+X)"
        btnview_Tool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnview_Tool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.TextHAlignAsString = "Center"
        lblMethod_Tool2.SharedProps.AppearancesSmall.Appearance = Appearance19
        lblMethod_Tool2.SharedProps.Caption = "Phương thức"
        lblMethod_Tool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        lblMethod_Tool2.SharedProps.Visible = False
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.Image = My.Resources.Resources.refresh
        btnRefresh_Tool.SharedProps.AppearancesSmall.Appearance = Appearance5
        btnRefresh_Tool.SharedProps.Caption = "Cập nhật lại danh sách"
        btnRefresh_Tool.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        cboMethod_Tool2.SharedProps.Visible = False
        cboMethod_Tool2.SharedProps.Width = 150
        cboMethod_Tool2.ValueList = ValueList_5
        cboReason_Tool2.SharedProps.Width = 90
        ValueListItem0.DataValue = "ValueListItem0"
        ValueListItem0.DisplayText = "Tất cả"
        ValueListItem1.DataValue = "ValueListItem1"
        ValueListItem1.DisplayText = "Chi công nợ"
        ValueListItem2.DataValue = "ValueListItem2"
        ValueListItem2.DisplayText = "Chi khác"
        ValueList_3.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem0, ValueListItem1, ValueListItem2})
        cboReason_Tool2.ValueList = ValueList_3
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnAdd_Tool2, btnEdit_Tool2, btnDel_Tool2, labelTool6, cboTime_Tool2, btnReason_Tool2, btnview_Tool2, lblMethod_Tool2, btnRefresh_Tool, cboMethod_Tool2, cboReason_Tool2})
        '
        '_PanelAll_Toolbars_Dock_Area_Right
        '
        Me._PanelAll_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelAll_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(929, 28)
        Me._PanelAll_Toolbars_Dock_Area_Right.Name = "_PanelAll_Toolbars_Dock_Area_Right"
        Me._PanelAll_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 483)
        Me._PanelAll_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_PanelAll_Toolbars_Dock_Area_Top
        '
        Me._PanelAll_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelAll_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PanelAll_Toolbars_Dock_Area_Top.Name = "_PanelAll_Toolbars_Dock_Area_Top"
        Me._PanelAll_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(929, 28)
        Me._PanelAll_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_PanelAll_Toolbars_Dock_Area_Bottom
        '
        Me._PanelAll_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 511)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Name = "_PanelAll_Toolbars_Dock_Area_Bottom"
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(929, 0)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'LabelStatus
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.SizeInPoints = 8.0!
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.LabelStatus.Appearance = Appearance3
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Location = New System.Drawing.Point(0, 534)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(929, 30)
        Me.LabelStatus.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.SizeInPoints = 12.0!
        Appearance4.Image = My.Resources.Resources.ds_PhieuChi_t
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(904, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Sổ phiếu chi"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(929, 23)
        Me.Panel1.TabIndex = 3
        '
        'btnExit
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btnExit.Appearance = Appearance6
        Me.btnExit.ButtonStyle = CType(9, Infragistics.Win.UIElementButtonStyle)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BorderAppearance_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        BorderAppearance_9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BorderAppearance_9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btnExit.HotTrackAppearance = BorderAppearance_9
        Me.btnExit.Location = New System.Drawing.Point(904, 0)
        Me.btnExit.Name = "btnExit"
        BorderAppearance_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        BorderAppearance_10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BorderAppearance_10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btnExit.PressedAppearance = BorderAppearance_10
        Me.btnExit.Size = New System.Drawing.Size(25, 23)
        Me.btnExit.TabIndex = 21
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'FrmOutcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(929, 564)
        Me.Controls.Add(Me.PanelAll)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FrmOutcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.ctMenu.ResumeLayout(False)
        Me.PanelAll.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Exp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorAED As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorScreen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PanelAll As System.Windows.Forms.Panel
    Friend WithEvents _PanelAll_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _PanelAll_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelAll_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelAll_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents SeparatorAED2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SendDataHQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Updatestate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Duyet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Boduyet As System.Windows.Forms.ToolStripMenuItem
End Class
