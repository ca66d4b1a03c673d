<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmQuote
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim LabelTool7 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim LabelTool8 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim LabelTool5 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool9 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblShowGroup")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Exp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAED2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tMnuLayout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorScreen = New System.Windows.Forms.ToolStripSeparator()
        Me.SeparatorExport = New System.Windows.Forms.ToolStripSeparator()
        Me.tMnuStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuStatusQuoting = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuStatusFail = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Invalid = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Valid = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuMovePurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuMoveOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuCopyBaogia = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tMnuCopyPurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuCopyOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SendHQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SemdHQ_All = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SendHQ_NoSendItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SendHQ_SelectedItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ExportDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_exportfull = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter()
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelStatus = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Exp
        '
        Me.Exp.FileLimitBehaviour = Infragistics.Win.UltraWinGrid.ExcelExport.FileLimitBehaviour.AutoNewFile
        '
        'Grid
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance6
        UltraGridBand9.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand9.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand9.Override.RowAppearance = Appearance10
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance8.BackColor = System.Drawing.Color.RoyalBlue
        Appearance8.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance7
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance26
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance22.BackColor = System.Drawing.Color.AliceBlue
        Appearance22.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance17.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance17
        Appearance1.BackColor = System.Drawing.Color.AliceBlue
        Appearance1.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance1
        Me.Grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance11
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 28)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(871, 212)
        Me.Grid.TabIndex = 42
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.tMnuAdd, Me.tMnuDel, Me.ToolStripSeparator2, Me.T_Refresh, Me.T_SelectAll, Me.SeparatorAED2, Me.tMnuLayout, Me.tMnuSearch, Me.T_Print, Me.SeparatorScreen, Me.ExportExcelToolStripMenuItem, Me.SeparatorExport, Me.tMnuStatus, Me.tMnuMove, Me.tMnuCopy, Me.T_SendHQ})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(201, 336)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(200, 22)
        Me.T_View.Text = "Xem/Hiệu chỉnh"
        '
        'tMnuAdd
        '
        Me.tMnuAdd.ForeColor = System.Drawing.Color.Navy
        Me.tMnuAdd.Image = My.Resources.document_new
        Me.tMnuAdd.Name = "tMnuAdd"
        Me.tMnuAdd.ShortcutKeyDisplayString = "Ctrl+T"
        Me.tMnuAdd.Size = New System.Drawing.Size(200, 22)
        Me.tMnuAdd.Text = "Thêm mới"
        '
        'tMnuDel
        '
        Me.tMnuDel.ForeColor = System.Drawing.Color.Navy
        Me.tMnuDel.Image = My.Resources.exit_child
        Me.tMnuDel.Name = "tMnuDel"
        Me.tMnuDel.ShortcutKeyDisplayString = "Del"
        Me.tMnuDel.Size = New System.Drawing.Size(200, 22)
        Me.tMnuDel.Text = "Xóa phiếu"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(197, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(200, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(200, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'SeparatorAED2
        '
        Me.SeparatorAED2.Name = "SeparatorAED2"
        Me.SeparatorAED2.Size = New System.Drawing.Size(197, 6)
        '
        'tMnuLayout
        '
        Me.tMnuLayout.ForeColor = System.Drawing.Color.Navy
        Me.tMnuLayout.Image = My.Resources.table_sql_check
        Me.tMnuLayout.Name = "tMnuLayout"
        Me.tMnuLayout.ShortcutKeyDisplayString = "Ctrl+Z"
        Me.tMnuLayout.Size = New System.Drawing.Size(200, 22)
        Me.tMnuLayout.Text = "Điều chỉnh hiển thị"
        '
        'tMnuSearch
        '
        Me.tMnuSearch.ForeColor = System.Drawing.Color.Navy
        Me.tMnuSearch.Image = My.Resources.find
        Me.tMnuSearch.Name = "tMnuSearch"
        Me.tMnuSearch.ShortcutKeyDisplayString = "F3"
        Me.tMnuSearch.Size = New System.Drawing.Size(200, 22)
        Me.tMnuSearch.Text = "Tìm kiếm"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = My.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(200, 22)
        Me.T_Print.Text = "In ấn"
        '
        'SeparatorScreen
        '
        Me.SeparatorScreen.Name = "SeparatorScreen"
        Me.SeparatorScreen.Size = New System.Drawing.Size(197, 6)
        '
        'SeparatorExport
        '
        Me.SeparatorExport.Name = "SeparatorExport"
        Me.SeparatorExport.Size = New System.Drawing.Size(197, 6)
        '
        'tMnuStatus
        '
        Me.tMnuStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tMnuStatusQuoting, Me.tMnuStatusFail, Me.T_Invalid, Me.T_Valid})
        Me.tMnuStatus.ForeColor = System.Drawing.Color.Navy
        Me.tMnuStatus.Image = My.Resources.Task_New
        Me.tMnuStatus.Name = "tMnuStatus"
        Me.tMnuStatus.Size = New System.Drawing.Size(200, 22)
        Me.tMnuStatus.Text = "Cập nhật trạng thái"
        '
        'tMnuStatusQuoting
        '
        Me.tMnuStatusQuoting.ForeColor = System.Drawing.Color.Navy
        Me.tMnuStatusQuoting.Name = "tMnuStatusQuoting"
        Me.tMnuStatusQuoting.Size = New System.Drawing.Size(138, 22)
        Me.tMnuStatusQuoting.Text = "Đang báo giá"
        '
        'tMnuStatusFail
        '
        Me.tMnuStatusFail.ForeColor = System.Drawing.Color.Navy
        Me.tMnuStatusFail.Name = "tMnuStatusFail"
        Me.tMnuStatusFail.Size = New System.Drawing.Size(138, 22)
        Me.tMnuStatusFail.Text = "Thất bại"
        '
        'T_Invalid
        '
        Me.T_Invalid.Name = "T_Invalid"
        Me.T_Invalid.Size = New System.Drawing.Size(138, 22)
        Me.T_Invalid.Text = "Hết hiệu lực"
        '
        'T_Valid
        '
        Me.T_Valid.Name = "T_Valid"
        Me.T_Valid.Size = New System.Drawing.Size(138, 22)
        Me.T_Valid.Text = "Có hiệu lực"
        '
        'tMnuMove
        '
        Me.tMnuMove.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tMnuMovePurchaseOrder, Me.tMnuMoveOrder})
        Me.tMnuMove.ForeColor = System.Drawing.Color.Navy
        Me.tMnuMove.Image = My.Resources._exit
        Me.tMnuMove.Name = "tMnuMove"
        Me.tMnuMove.Size = New System.Drawing.Size(200, 22)
        Me.tMnuMove.Text = "Chuyển thành"
        '
        'tMnuMovePurchaseOrder
        '
        Me.tMnuMovePurchaseOrder.ForeColor = System.Drawing.Color.Navy
        Me.tMnuMovePurchaseOrder.Image = My.Resources.graphics_tablet
        Me.tMnuMovePurchaseOrder.Name = "tMnuMovePurchaseOrder"
        Me.tMnuMovePurchaseOrder.Size = New System.Drawing.Size(152, 22)
        Me.tMnuMovePurchaseOrder.Text = "Phiếu đặt hàng"
        '
        'tMnuMoveOrder
        '
        Me.tMnuMoveOrder.ForeColor = System.Drawing.Color.Navy
        Me.tMnuMoveOrder.Image = My.Resources.document_out
        Me.tMnuMoveOrder.Name = "tMnuMoveOrder"
        Me.tMnuMoveOrder.Size = New System.Drawing.Size(152, 22)
        Me.tMnuMoveOrder.Text = "Phiếu xuất hàng"
        '
        'tMnuCopy
        '
        Me.tMnuCopy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tMnuCopyBaogia, Me.ToolStripSeparator1, Me.tMnuCopyPurchaseOrder, Me.tMnuCopyOrder})
        Me.tMnuCopy.ForeColor = System.Drawing.Color.Navy
        Me.tMnuCopy.Image = My.Resources.COPY
        Me.tMnuCopy.Name = "tMnuCopy"
        Me.tMnuCopy.Size = New System.Drawing.Size(200, 22)
        Me.tMnuCopy.Text = "Sao chép thành"
        '
        'tMnuCopyBaogia
        '
        Me.tMnuCopyBaogia.ForeColor = System.Drawing.Color.Navy
        Me.tMnuCopyBaogia.Image = My.Resources.money_envelope
        Me.tMnuCopyBaogia.Name = "tMnuCopyBaogia"
        Me.tMnuCopyBaogia.Size = New System.Drawing.Size(152, 22)
        Me.tMnuCopyBaogia.Text = "Phiếu báo giá"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'tMnuCopyPurchaseOrder
        '
        Me.tMnuCopyPurchaseOrder.ForeColor = System.Drawing.Color.Navy
        Me.tMnuCopyPurchaseOrder.Image = My.Resources.graphics_tablet
        Me.tMnuCopyPurchaseOrder.Name = "tMnuCopyPurchaseOrder"
        Me.tMnuCopyPurchaseOrder.Size = New System.Drawing.Size(152, 22)
        Me.tMnuCopyPurchaseOrder.Text = "Phiếu đặt hàng"
        '
        'tMnuCopyOrder
        '
        Me.tMnuCopyOrder.ForeColor = System.Drawing.Color.Navy
        Me.tMnuCopyOrder.Image = My.Resources.document_out
        Me.tMnuCopyOrder.Name = "tMnuCopyOrder"
        Me.tMnuCopyOrder.Size = New System.Drawing.Size(152, 22)
        Me.tMnuCopyOrder.Text = "Phiếu xuất hàng"
        '
        'T_SendHQ
        '
        Me.T_SendHQ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_SemdHQ_All, Me.T_SendHQ_NoSendItem, Me.T_SendHQ_SelectedItem})
        Me.T_SendHQ.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ.Image = My.Resources.package32
        Me.T_SendHQ.Name = "T_SendHQ"
        Me.T_SendHQ.Size = New System.Drawing.Size(200, 22)
        Me.T_SendHQ.Text = "Gửi dữ liệu lên HQ"
        '
        'T_SemdHQ_All
        '
        Me.T_SemdHQ_All.ForeColor = System.Drawing.Color.Navy
        Me.T_SemdHQ_All.Name = "T_SemdHQ_All"
        Me.T_SemdHQ_All.Size = New System.Drawing.Size(153, 22)
        Me.T_SemdHQ_All.Text = "Gửi tất cả"
        '
        'T_SendHQ_NoSendItem
        '
        Me.T_SendHQ_NoSendItem.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ_NoSendItem.Name = "T_SendHQ_NoSendItem"
        Me.T_SendHQ_NoSendItem.Size = New System.Drawing.Size(153, 22)
        Me.T_SendHQ_NoSendItem.Text = "Phiếu chưa gửi"
        '
        'T_SendHQ_SelectedItem
        '
        Me.T_SendHQ_SelectedItem.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ_SelectedItem.Name = "T_SendHQ_SelectedItem"
        Me.T_SendHQ_SelectedItem.Size = New System.Drawing.Size(153, 22)
        Me.T_SendHQ_SelectedItem.Text = "Phiếu đang chọn"
        '
        'ExportExcelToolStripMenuItem
        '
        Me.ExportExcelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tMnuExport, Me.T_ExportDetail, Me.T_exportfull})
        Me.ExportExcelToolStripMenuItem.Image = My.Resources.Excel2002
        Me.ExportExcelToolStripMenuItem.Name = "ExportExcelToolStripMenuItem"
        Me.ExportExcelToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ExportExcelToolStripMenuItem.Text = "ExportExcel"
        '
        'tMnuExport
        '
        Me.tMnuExport.ForeColor = System.Drawing.Color.Navy
        Me.tMnuExport.Image = My.Resources.Excel2002
        Me.tMnuExport.Name = "tMnuExport"
        Me.tMnuExport.ShortcutKeyDisplayString = "Ctrl+E"
        Me.tMnuExport.Size = New System.Drawing.Size(175, 22)
        Me.tMnuExport.Text = "Xuất ra Excel"
        '
        'T_ExportDetail
        '
        Me.T_ExportDetail.Image = My.Resources.Excel2002
        Me.T_ExportDetail.Name = "T_ExportDetail"
        Me.T_ExportDetail.Size = New System.Drawing.Size(175, 22)
        Me.T_ExportDetail.Text = "Xuất chi tiết"
        '
        'T_exportfull
        '
        Me.T_exportfull.Image = My.Resources.Excel2002
        Me.T_exportfull.Name = "T_exportfull"
        Me.T_exportfull.Size = New System.Drawing.Size(175, 22)
        Me.T_exportfull.Text = "Đầy đủ"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Grid)
        Me.Panel1.Controls.Add(Me.CollapsibleSplitter1)
        Me.Panel1.Controls.Add(Me.GridProduct)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(871, 452)
        Me.Panel1.TabIndex = 45
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.GridProduct
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(0, 240)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 49
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'GridProduct
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance12
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance9
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance3.BackColor = System.Drawing.Color.RoyalBlue
        Appearance3.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance3
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance13
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance16.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance16
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleRowIndex
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance2
        Me.GridProduct.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridProduct.Location = New System.Drawing.Point(0, 248)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(871, 204)
        Me.GridProduct.TabIndex = 47
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 424)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel1
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        UltraToolbar3.FloatingLocation = New System.Drawing.Point(279, 363)
        UltraToolbar3.FloatingSize = New System.Drawing.Size(618, 42)
        LabelTool7.InstanceProps.Width = 89
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, ButtonTool17, ButtonTool18, ButtonTool21, ButtonTool22, LabelTool7, ComboBoxTool1, LabelTool8, ComboBoxTool2})
        UltraToolbar3.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        ButtonTool16.SharedProps.AllowMultipleInstances = False
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.Image = My.Resources.document_new
        Appearance51.TextHAlignAsString = "Left"
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance51
        ButtonTool16.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool16.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        ButtonTool19.SharedProps.AllowMultipleInstances = False
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.Image = My.Resources.edit2
        Appearance45.TextHAlignAsString = "Left"
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance45
        ButtonTool19.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool19.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool19.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool20.SharedProps.AllowMultipleInstances = False
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.Image = My.Resources.exit_child
        Appearance46.TextHAlignAsString = "Left"
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance46
        ButtonTool20.SharedProps.Caption = "Xóa (Del)"
        ButtonTool20.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool20.SharedProps.Shortcut = System.Windows.Forms.Shortcut.Del
        Appearance29.FontData.BoldAsString = "True"
        LabelTool4.SharedProps.AppearancesSmall.Appearance = Appearance29
        LabelTool4.SharedProps.Caption = "Thời gian"
        ComboBoxTool3.SharedProps.AllowMultipleInstances = False
        ComboBoxTool3.SharedProps.Caption = "Thời gian"
        ValueListItem1.DataValue = "itemTatCa"
        ValueListItem1.DisplayText = "Tất cả"
        ValueListItem4.DataValue = "itemHomNay"
        ValueListItem4.DisplayText = "Hôm nay"
        ValueListItem5.DataValue = "itemHomQua"
        ValueListItem5.DisplayText = "Hôm qua"
        ValueListItem6.DataValue = "itemTuanNay"
        ValueListItem6.DisplayText = "Tuần này"
        ValueListItem7.DataValue = "itemTuanTruoc"
        ValueListItem7.DisplayText = "Tuần trước"
        ValueListItem8.DataValue = "itemThangNay"
        ValueListItem8.DisplayText = "Tháng này"
        ValueListItem9.DataValue = "itemThangTruoc"
        ValueListItem9.DisplayText = "Tháng trước"
        ValueListItem10.DataValue = "itemTuyChon"
        ValueListItem10.DisplayText = "Tùy chọn ..."
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10})
        ComboBoxTool3.ValueList = ValueList1
        Appearance30.FontData.BoldAsString = "True"
        LabelTool5.SharedProps.AppearancesSmall.Appearance = Appearance30
        LabelTool5.SharedProps.Caption = "Trạng thái"
        ComboBoxTool4.SharedProps.Caption = "Trạng thái"
        ValueListItem2.DataValue = "itemTatCa"
        ValueListItem2.DisplayText = "Tất cả"
        ValueListItem3.DataValue = "itemDangBaoGia"
        ValueListItem3.DisplayText = "Đang báo giá"
        ValueListItem11.DataValue = "itemThanhCong"
        ValueListItem11.DisplayText = "Thành công"
        ValueListItem12.DataValue = "itemThatBai"
        ValueListItem12.DisplayText = "Thất bại"
        ValueListItem13.DataValue = "itemHetHieuLuc"
        ValueListItem13.DisplayText = "Hết hiệu lực"
        ValueList2.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem2, ValueListItem3, ValueListItem11, ValueListItem12, ValueListItem13})
        ComboBoxTool4.ValueList = ValueList2
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.Image = My.Resources.view
        Appearance52.TextHAlignAsString = "Left"
        ButtonTool23.SharedProps.AppearancesSmall.Appearance = Appearance52
        ButtonTool23.SharedProps.Caption = "Xem (Ctrl+X)"
        ButtonTool23.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool23.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.Image = My.Resources.refresh
        Appearance28.TextHAlignAsString = "Left"
        ButtonTool24.SharedProps.AppearancesSmall.Appearance = Appearance28
        ButtonTool24.SharedProps.Caption = "Refresh (F5)"
        ButtonTool24.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool24.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F5
        Appearance49.FontData.BoldAsString = "True"
        LabelTool9.SharedProps.AppearancesSmall.Appearance = Appearance49
        LabelTool9.SharedProps.Caption = "Hiển thị theo nhóm"
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool19, ButtonTool20, LabelTool4, ComboBoxTool3, LabelTool5, ComboBoxTool4, ButtonTool23, ButtonTool24, LabelTool9})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(871, 28)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 424)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(871, 28)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 452)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(871, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'UltraLabel2
        '
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.SizeInPoints = 12.0!
        Appearance20.Image = My.Resources.PhieuBaoGia01
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance20
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(871, 23)
        Me.UltraLabel2.TabIndex = 45
        Me.UltraLabel2.Text = "Bảng báo giá"
        '
        'LabelStatus
        '
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.SizeInPoints = 8.0!
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.LabelStatus.Appearance = Appearance21
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Location = New System.Drawing.Point(0, 475)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(871, 30)
        Me.LabelStatus.TabIndex = 47
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(871, 23)
        Me.Panel2.TabIndex = 48
        '
        'FrmQuote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(871, 505)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabelStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmQuote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Exp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tMnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorAED2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tMnuLayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorScreen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tMnuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorExport As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tMnuStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuStatusFail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuCopyBaogia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tMnuStatusQuoting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuMovePurchaseOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuMoveOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tMnuCopyPurchaseOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuCopyOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_SendHQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SemdHQ_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SendHQ_NoSendItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SendHQ_SelectedItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents T_Invalid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Valid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents T_ExportDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_exportfull As System.Windows.Forms.ToolStripMenuItem
End Class
