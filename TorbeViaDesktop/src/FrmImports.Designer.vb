<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImports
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar_Grid As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim ComboBoxTool4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool5 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueList3 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool8 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblShow")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorAED2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_FormatGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorScreen = New System.Windows.Forms.ToolStripSeparator
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ExportList = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ExportDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ExportAll = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorExport = New System.Windows.Forms.ToolStripSeparator
        Me.T_Copy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopyNewImport = New System.Windows.Forms.ToolStripMenuItem
        Me.T_CreateOutcome = New System.Windows.Forms.ToolStripMenuItem
        Me.T_PrintBarcode = New System.Windows.Forms.ToolStripMenuItem
        Me.bntSendHQ = New System.Windows.Forms.ToolStripMenuItem
        Me.bntSendAll = New System.Windows.Forms.ToolStripMenuItem
        Me.bntNoneSend = New System.Windows.Forms.ToolStripMenuItem
        Me.bntSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Return = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Updatestate = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Duyet = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Boduyet = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorAED = New System.Windows.Forms.ToolStripSeparator
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelAll = New System.Windows.Forms.Panel
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me._PanelAll_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PanelAll_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelAll_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelAll_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.LabelStatus = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctMenu.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAll.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.SeparatorAED2, Me.T_FormatGrid, Me.T_Print, Me.T_Search, Me.SeparatorScreen, Me.T_Export, Me.SeparatorExport, Me.T_Copy, Me.T_CreateOutcome, Me.T_PrintBarcode, Me.bntSendHQ, Me.T_Return, Me.T_Updatestate, Me.DownloadToolStripMenuItem})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(186, 402)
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
        'T_FormatGrid
        '
        Me.T_FormatGrid.ForeColor = System.Drawing.Color.Navy
        Me.T_FormatGrid.Image = My.Resources.Resources.table_sql_check
        Me.T_FormatGrid.Name = "T_FormatGrid"
        Me.T_FormatGrid.Size = New System.Drawing.Size(185, 22)
        Me.T_FormatGrid.Text = "Điều chỉnh hiển thị"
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
        Me.T_Export.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_ExportList, Me.T_ExportDetail, Me.T_ExportAll})
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = ""
        Me.T_Export.Size = New System.Drawing.Size(185, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'T_ExportList
        '
        Me.T_ExportList.ForeColor = System.Drawing.Color.Navy
        Me.T_ExportList.Name = "T_ExportList"
        Me.T_ExportList.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_ExportList.Size = New System.Drawing.Size(186, 22)
        Me.T_ExportList.Text = "Xuất danh sách"
        '
        'T_ExportDetail
        '
        Me.T_ExportDetail.ForeColor = System.Drawing.Color.Navy
        Me.T_ExportDetail.Name = "T_ExportDetail"
        Me.T_ExportDetail.Size = New System.Drawing.Size(186, 22)
        Me.T_ExportDetail.Text = "Xuất chi tiết"
        '
        'T_ExportAll
        '
        Me.T_ExportAll.ForeColor = System.Drawing.Color.Navy
        Me.T_ExportAll.Name = "T_ExportAll"
        Me.T_ExportAll.Size = New System.Drawing.Size(186, 22)
        Me.T_ExportAll.Text = "Xuất thông tin đầy đủ"
        '
        'SeparatorExport
        '
        Me.SeparatorExport.Name = "SeparatorExport"
        Me.SeparatorExport.Size = New System.Drawing.Size(182, 6)
        '
        'T_Copy
        '
        Me.T_Copy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopyNewImport})
        Me.T_Copy.ForeColor = System.Drawing.Color.Navy
        Me.T_Copy.Image = My.Resources.Resources.COPY
        Me.T_Copy.Name = "T_Copy"
        Me.T_Copy.Size = New System.Drawing.Size(185, 22)
        Me.T_Copy.Text = "Sao chép"
        '
        'mnuCopyNewImport
        '
        Me.mnuCopyNewImport.ForeColor = System.Drawing.Color.Navy
        Me.mnuCopyNewImport.Name = "mnuCopyNewImport"
        Me.mnuCopyNewImport.Size = New System.Drawing.Size(154, 22)
        Me.mnuCopyNewImport.Text = "Phiếu nhập hàng"
        '
        'T_CreateOutcome
        '
        Me.T_CreateOutcome.ForeColor = System.Drawing.Color.Navy
        Me.T_CreateOutcome.Image = My.Resources.Resources.money_envelope
        Me.T_CreateOutcome.Name = "T_CreateOutcome"
        Me.T_CreateOutcome.ShortcutKeyDisplayString = "Ctrl+R"
        Me.T_CreateOutcome.Size = New System.Drawing.Size(185, 22)
        Me.T_CreateOutcome.Text = "Lập phiếu chi"
        '
        'T_PrintBarcode
        '
        Me.T_PrintBarcode.ForeColor = System.Drawing.Color.Navy
        Me.T_PrintBarcode.Image = My.Resources.Resources.Barcode_32x32
        Me.T_PrintBarcode.Name = "T_PrintBarcode"
        Me.T_PrintBarcode.ShortcutKeyDisplayString = "Ctrl+B"
        Me.T_PrintBarcode.Size = New System.Drawing.Size(185, 22)
        Me.T_PrintBarcode.Text = "In mã vạch"
        '
        'bntSendHQ
        '
        Me.bntSendHQ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bntSendAll, Me.bntNoneSend, Me.bntSelect})
        Me.bntSendHQ.ForeColor = System.Drawing.Color.Navy
        Me.bntSendHQ.Name = "bntSendHQ"
        Me.bntSendHQ.Size = New System.Drawing.Size(185, 22)
        Me.bntSendHQ.Text = "Gửi dữ liệu HQ"
        '
        'bntSendAll
        '
        Me.bntSendAll.ForeColor = System.Drawing.Color.Navy
        Me.bntSendAll.Name = "bntSendAll"
        Me.bntSendAll.Size = New System.Drawing.Size(174, 22)
        Me.bntSendAll.Text = "Gửi tất cả"
        '
        'bntNoneSend
        '
        Me.bntNoneSend.ForeColor = System.Drawing.Color.Navy
        Me.bntNoneSend.Name = "bntNoneSend"
        Me.bntNoneSend.Size = New System.Drawing.Size(174, 22)
        Me.bntNoneSend.Text = "Phiếu chưa gửi"
        '
        'bntSelect
        '
        Me.bntSelect.ForeColor = System.Drawing.Color.Navy
        Me.bntSelect.Name = "bntSelect"
        Me.bntSelect.Size = New System.Drawing.Size(174, 22)
        Me.bntSelect.Text = "Các phiếu đang chọn"
        '
        'T_Return
        '
        Me.T_Return.Image = My.Resources.Resources.box_out
        Me.T_Return.Name = "T_Return"
        Me.T_Return.Size = New System.Drawing.Size(185, 22)
        Me.T_Return.Text = "Trả hàng"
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
        'GridProduct
        '
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance1.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance1
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand1.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance4
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridProduct.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance10
        Appearance5.BackColor = System.Drawing.Color.RoyalBlue
        Appearance5.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.GridProduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = CType(7, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance11
        Me.GridProduct.DisplayLayout.Override.FilterUIType = CType(2, Infragistics.Win.UltraWinGrid.FilterUIType)
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance13.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance14
        Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance15
        Me.GridProduct.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridProduct.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridProduct.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Location = New System.Drawing.Point(0, 282)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(927, 229)
        Me.GridProduct.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.GridProduct, "Danh sách hàng trong phiếu nhập")
        '
        'PanelAll
        '
        Me.PanelAll.Controls.Add(Me.dtFrom)
        Me.PanelAll.Controls.Add(Me.Grid)
        Me.PanelAll.Controls.Add(Me.CollapsibleSplitter1)
        Me.PanelAll.Controls.Add(Me.GridUnit)
        Me.PanelAll.Controls.Add(Me.dtTo)
        Me.PanelAll.Controls.Add(Me.GridProduct)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Left)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Right)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Top)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Bottom)
        Me.PanelAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAll.Location = New System.Drawing.Point(0, 23)
        Me.PanelAll.Name = "PanelAll"
        Me.PanelAll.Size = New System.Drawing.Size(927, 511)
        Me.PanelAll.TabIndex = 1
        '
        'Grid
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance7
        UltraGridBand2.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand2.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance8
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grid.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.RoyalBlue
        Appearance19.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance21
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance9
        Me.Grid.DisplayLayout.Override.FilterUIType = CType(2, Infragistics.Win.UltraWinGrid.FilterUIType)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance22.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance22
        Appearance55.BackColor = System.Drawing.Color.AliceBlue
        Appearance55.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance55
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance56
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.Grid.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 28)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(927, 246)
        Me.Grid.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách phiếu nhập")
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
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(0, 274)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 63
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = CType(0, NJFLib.Controls.VisualStyles)
        '
        'GridUnit
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance3
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = CType(2, Infragistics.Win.UIElementBorderStyle)
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = CType(2, Infragistics.Win.UIElementBorderStyle)
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(73, 331)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(167, 47)
        Me.GridUnit.TabIndex = 48
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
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
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.FontData.BoldAsString = "True"
        Me.tbManager.Appearance = Appearance17
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.PanelAll
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = CType(5, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar_Grid.DockedColumn = 0
        UltraToolbar_Grid.DockedRow = 0
        LabelTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar_Grid.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool2, ButtonTool1, ButtonTool3, LabelTool4, ComboBoxTool4})
        UltraToolbar_Grid.Text = "UltraToolbar1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar_Grid})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        ButtonTool16.SharedProps.AllowMultipleInstances = False
        Appearance110.FontData.BoldAsString = "True"
        Appearance110.Image = My.Resources.Resources.document_new
        Appearance110.TextHAlignAsString = "Left"
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance110
        ButtonTool16.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool16.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        ButtonTool17.SharedProps.AllowMultipleInstances = False
        Appearance111.FontData.BoldAsString = "True"
        Appearance111.Image = My.Resources.Resources.edit1
        Appearance111.TextHAlignAsString = "Left"
        ButtonTool17.SharedProps.AppearancesSmall.Appearance = Appearance111
        ButtonTool17.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool17.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool17.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool18.SharedProps.AllowMultipleInstances = False
        Appearance112.FontData.BoldAsString = "True"
        Appearance112.Image = My.Resources.Resources.exit_child
        Appearance112.TextHAlignAsString = "Left"
        ButtonTool18.SharedProps.AppearancesSmall.Appearance = Appearance112
        ButtonTool18.SharedProps.Caption = "Xóa (Del)"
        ButtonTool18.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool18.SharedProps.Shortcut = System.Windows.Forms.Shortcut.Del
        LabelTool5.SharedProps.AllowMultipleInstances = False
        Appearance61.TextHAlignAsString = "Left"
        LabelTool5.SharedProps.AppearancesSmall.Appearance = Appearance61
        LabelTool5.SharedProps.Caption = "Thời gian"
        LabelTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        ComboBoxTool3.SharedProps.AllowMultipleInstances = False
        Appearance113.FontData.BoldAsString = "False"
        Appearance113.TextHAlignAsString = "Left"
        ComboBoxTool3.SharedProps.AppearancesSmall.Appearance = Appearance113
        ComboBoxTool3.SharedProps.Caption = "Thời gian"
        ValueListItem12.DataValue = "ValueListItem0"
        ValueListItem12.DisplayText = "Tất cả"
        ValueListItem13.DataValue = "ValueListItem1"
        ValueListItem13.DisplayText = "Hôm nay"
        ValueListItem14.DataValue = "ValueListItem2"
        ValueListItem14.DisplayText = "Hôm qua"
        ValueListItem15.DataValue = "ValueListItem3"
        ValueListItem15.DisplayText = "Tuần này"
        ValueListItem16.DataValue = "ValueListItem4"
        ValueListItem16.DisplayText = "Tuần trước"
        ValueListItem17.DataValue = "ValueListItem5"
        ValueListItem17.DisplayText = "Tháng này"
        ValueListItem18.DataValue = "ValueListItem6"
        ValueListItem18.DisplayText = "Tháng trước"
        ValueListItem19.DataValue = "ValueListItem7"
        ValueListItem19.DisplayText = "Tùy chọn..."
        ValueList3.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19})
        ComboBoxTool3.ValueList = ValueList3
        Appearance63.Image = My.Resources.Resources.view
        Appearance63.TextHAlignAsString = "Left"
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance63
        ButtonTool6.SharedProps.Caption = "Xem (Ctrl+X)"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool6.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Appearance72.Image = My.Resources.Resources.refresh
        Appearance72.TextHAlignAsString = "Left"
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance72
        ButtonTool7.SharedProps.Caption = "Refresh (F5)"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool7.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F5
        Appearance114.TextHAlignAsString = "Left"
        LabelTool8.SharedProps.AppearancesSmall.Appearance = Appearance114
        LabelTool8.SharedProps.Caption = "Hiển thị theo nhóm"
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17, ButtonTool18, LabelTool5, ComboBoxTool3, ButtonTool6, ButtonTool7, LabelTool8})
        '
        '_PanelAll_Toolbars_Dock_Area_Right
        '
        Me._PanelAll_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelAll_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(927, 28)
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
        Me._PanelAll_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(927, 28)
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
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(927, 0)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'LabelStatus
        '
        Appearance123.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance123.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance123.FontData.BoldAsString = "True"
        Appearance123.FontData.SizeInPoints = 8.0!
        Appearance123.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance123.TextHAlignAsString = "Left"
        Appearance123.TextVAlignAsString = "Middle"
        Me.LabelStatus.Appearance = Appearance123
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Location = New System.Drawing.Point(0, 534)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(927, 30)
        Me.LabelStatus.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance153.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance153.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance153.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance153.FontData.BoldAsString = "True"
        Appearance153.FontData.SizeInPoints = 12.0!
        Appearance153.Image = My.Resources.Resources.PhieuNhapMua
        Appearance153.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance153
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(927, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Sổ phiếu nhập"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(927, 23)
        Me.Panel1.TabIndex = 3
        '
        'DownloadToolStripMenuItem
        '
        Me.DownloadToolStripMenuItem.Image = My.Resources.Resources.download_package
        Me.DownloadToolStripMenuItem.Name = "DownloadToolStripMenuItem"
        Me.DownloadToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.DownloadToolStripMenuItem.Text = "Download"
        '
        'FrmImports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(927, 564)
        Me.Controls.Add(Me.PanelAll)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmImports"
        Me.Text = "TorbeVia.net"
        Me.ctMenu.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAll.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SeparatorAED As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_FormatGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorScreen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorExport As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Copy As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents mnuCopyNewImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_CreateOutcome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents T_PrintBarcode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bntSendHQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bntSendAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bntNoneSend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bntSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ExportList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ExportDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Return As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Updatestate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Duyet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Boduyet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ExportAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
