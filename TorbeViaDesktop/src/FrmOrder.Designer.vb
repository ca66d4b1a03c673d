Partial Class FrmOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim btnBanLe As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnBanLe")
        Dim btnAdd_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim btnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim btnDel_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim btnView As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim bntExportVAT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntExportVAT")
        Dim btnRefresh_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim lblTime_Toolbar As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim cboTime_Toolbar As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim btnAdd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnEdit_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnDel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblTime As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim ValueList3 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim BtnView_Toolbar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblShowGroup As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblShowGroup")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblQuay As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblQuay")
        Dim cboCounter As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboCounter")
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim btnBanLe_Menu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnBanLe")
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim bntExportVAT_Menu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntExportVAT")
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_EditBanLe = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CreateVAT = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SelectProductVAT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAED2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Inbanle = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorScreen = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ExportList = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ExportDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_ExportAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorExport = New System.Windows.Forms.ToolStripSeparator()
        Me.T_UpdateStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Delivery = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NoDelivery = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Duyet = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Boduyet = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CopyOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_CopyQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CopyPurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThanhToanPhieuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bntSendHQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.bntSendAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.bntNoneSend = New System.Windows.Forms.ToolStripMenuItem()
        Me.bntSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_UpdateDebtOld = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Return = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAED = New System.Windows.Forms.ToolStripSeparator()
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.PanelAll = New System.Windows.Forms.Panel()
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtBC = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter()
        Me._PanelAll_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PanelAll_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelAll_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelAll_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.LabelStatus = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.T_VatInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctMenu.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAll.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator2, Me.T_EditBanLe, Me.T_CreateVAT, Me.T_SelectProductVAT, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.SeparatorAED2, Me.T_Layout, Me.T_Search, Me.T_Print, Me.T_Inbanle, Me.SeparatorScreen, Me.T_Export, Me.SeparatorExport, Me.T_UpdateStatus, Me.T_Copy, Me.ThanhToanPhieuToolStripMenuItem, Me.bntSendHQ, Me.T_UpdateDebtOld, Me.T_Return})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(215, 452)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(214, 22)
        Me.T_View.Text = "Xem/Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(214, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(214, 22)
        Me.T_DEL.Text = "Xóa phiếu"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(211, 6)
        '
        'T_EditBanLe
        '
        Me.T_EditBanLe.ForeColor = System.Drawing.Color.Navy
        Me.T_EditBanLe.Image = My.Resources.Resources.edit_2
        Me.T_EditBanLe.Name = "T_EditBanLe"
        Me.T_EditBanLe.Size = New System.Drawing.Size(214, 22)
        Me.T_EditBanLe.Text = "Hiệu chỉnh bán lẻ"
        '
        'T_CreateVAT
        '
        Me.T_CreateVAT.ForeColor = System.Drawing.Color.Navy
        Me.T_CreateVAT.Image = My.Resources.Resources.desktop
        Me.T_CreateVAT.Name = "T_CreateVAT"
        Me.T_CreateVAT.Size = New System.Drawing.Size(214, 22)
        Me.T_CreateVAT.Text = "Tạo hóa đơn VAT"
        '
        'T_SelectProductVAT
        '
        Me.T_SelectProductVAT.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectProductVAT.Image = My.Resources.Resources.Accounting
        Me.T_SelectProductVAT.Name = "T_SelectProductVAT"
        Me.T_SelectProductVAT.Size = New System.Drawing.Size(214, 22)
        Me.T_SelectProductVAT.Text = "Chọn mặt hàng xuất hóa đơn"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(211, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(214, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(214, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'SeparatorAED2
        '
        Me.SeparatorAED2.Name = "SeparatorAED2"
        Me.SeparatorAED2.Size = New System.Drawing.Size(211, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(214, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(214, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(214, 22)
        Me.T_Print.Text = "In ấn"
        '
        'T_Inbanle
        '
        Me.T_Inbanle.Image = My.Resources.Resources.printer
        Me.T_Inbanle.Name = "T_Inbanle"
        Me.T_Inbanle.Size = New System.Drawing.Size(214, 22)
        Me.T_Inbanle.Text = "In phiếu bán lẻ"
        '
        'SeparatorScreen
        '
        Me.SeparatorScreen.Name = "SeparatorScreen"
        Me.SeparatorScreen.Size = New System.Drawing.Size(211, 6)
        '
        'T_Export
        '
        Me.T_Export.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_VatInfo, Me.T_ExportList, Me.T_ExportDetail, Me.ToolStripMenuItem1, Me.T_ExportAll})
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = ""
        Me.T_Export.Size = New System.Drawing.Size(214, 22)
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
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(183, 6)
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
        Me.SeparatorExport.Size = New System.Drawing.Size(211, 6)
        '
        'T_UpdateStatus
        '
        Me.T_UpdateStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Delivery, Me.T_NoDelivery, Me.T_Duyet, Me.T_Boduyet})
        Me.T_UpdateStatus.ForeColor = System.Drawing.Color.Navy
        Me.T_UpdateStatus.Name = "T_UpdateStatus"
        Me.T_UpdateStatus.Size = New System.Drawing.Size(214, 22)
        Me.T_UpdateStatus.Text = "Cập nhập trạng thái"
        '
        'T_Delivery
        '
        Me.T_Delivery.ForeColor = System.Drawing.Color.Navy
        Me.T_Delivery.Name = "T_Delivery"
        Me.T_Delivery.Size = New System.Drawing.Size(150, 22)
        Me.T_Delivery.Text = "Đã giao hàng"
        '
        'T_NoDelivery
        '
        Me.T_NoDelivery.ForeColor = System.Drawing.Color.Navy
        Me.T_NoDelivery.Name = "T_NoDelivery"
        Me.T_NoDelivery.Size = New System.Drawing.Size(150, 22)
        Me.T_NoDelivery.Text = "Chưa giao hàng"
        '
        'T_Duyet
        '
        Me.T_Duyet.Name = "T_Duyet"
        Me.T_Duyet.Size = New System.Drawing.Size(150, 22)
        Me.T_Duyet.Text = "Duyệt"
        '
        'T_Boduyet
        '
        Me.T_Boduyet.Name = "T_Boduyet"
        Me.T_Boduyet.Size = New System.Drawing.Size(150, 22)
        Me.T_Boduyet.Text = "Bỏ duyệt"
        '
        'T_Copy
        '
        Me.T_Copy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_CopyOrder, Me.ToolStripSeparator4, Me.T_CopyQuote, Me.T_CopyPurchaseOrder})
        Me.T_Copy.ForeColor = System.Drawing.Color.Navy
        Me.T_Copy.Image = My.Resources.Resources.COPY
        Me.T_Copy.Name = "T_Copy"
        Me.T_Copy.Size = New System.Drawing.Size(214, 22)
        Me.T_Copy.Text = "Sao chép thành"
        '
        'T_CopyOrder
        '
        Me.T_CopyOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_CopyOrder.Image = My.Resources.Resources.document_out
        Me.T_CopyOrder.Name = "T_CopyOrder"
        Me.T_CopyOrder.Size = New System.Drawing.Size(171, 22)
        Me.T_CopyOrder.Text = "Phiếu xuất hàng mới"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(168, 6)
        '
        'T_CopyQuote
        '
        Me.T_CopyQuote.ForeColor = System.Drawing.Color.Navy
        Me.T_CopyQuote.Image = My.Resources.Resources.money_envelope
        Me.T_CopyQuote.Name = "T_CopyQuote"
        Me.T_CopyQuote.Size = New System.Drawing.Size(171, 22)
        Me.T_CopyQuote.Text = "Phiếu báo giá"
        '
        'T_CopyPurchaseOrder
        '
        Me.T_CopyPurchaseOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_CopyPurchaseOrder.Image = My.Resources.Resources.graphics_tablet
        Me.T_CopyPurchaseOrder.Name = "T_CopyPurchaseOrder"
        Me.T_CopyPurchaseOrder.Size = New System.Drawing.Size(171, 22)
        Me.T_CopyPurchaseOrder.Text = "Phiếu đặt hàng"
        '
        'ThanhToanPhieuToolStripMenuItem
        '
        Me.ThanhToanPhieuToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ThanhToanPhieuToolStripMenuItem.Image = My.Resources.Resources.money_envelope
        Me.ThanhToanPhieuToolStripMenuItem.Name = "ThanhToanPhieuToolStripMenuItem"
        Me.ThanhToanPhieuToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+R"
        Me.ThanhToanPhieuToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ThanhToanPhieuToolStripMenuItem.Text = "Lập phiếu thu"
        '
        'bntSendHQ
        '
        Me.bntSendHQ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bntSendAll, Me.bntNoneSend, Me.bntSelect})
        Me.bntSendHQ.ForeColor = System.Drawing.Color.Navy
        Me.bntSendHQ.Name = "bntSendHQ"
        Me.bntSendHQ.Size = New System.Drawing.Size(214, 22)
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
        'T_UpdateDebtOld
        '
        Me.T_UpdateDebtOld.ForeColor = System.Drawing.Color.Navy
        Me.T_UpdateDebtOld.Name = "T_UpdateDebtOld"
        Me.T_UpdateDebtOld.Size = New System.Drawing.Size(214, 22)
        Me.T_UpdateDebtOld.Text = "Cập nhập lại nợ củ"
        '
        'T_Return
        '
        Me.T_Return.Image = My.Resources.Resources.box_out
        Me.T_Return.Name = "T_Return"
        Me.T_Return.Size = New System.Drawing.Size(214, 22)
        Me.T_Return.Text = "Trả hàng"
        '
        'SeparatorAED
        '
        Me.SeparatorAED.Name = "SeparatorAED"
        Me.SeparatorAED.Size = New System.Drawing.Size(170, 6)
        '
        'GridProduct
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance2
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance13
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance10
        Appearance9.BackColor = System.Drawing.Color.RoyalBlue
        Appearance9.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance14
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance12.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance12
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance15
        Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance17
        Me.GridProduct.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridProduct.Location = New System.Drawing.Point(0, 244)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(1125, 267)
        Me.GridProduct.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.GridProduct, "Danh sách hàng trong phiếu xuất")
        '
        'PanelAll
        '
        Me.PanelAll.Controls.Add(Me.Grid)
        Me.PanelAll.Controls.Add(Me.Panel2)
        Me.PanelAll.Controls.Add(Me.CollapsibleSplitter1)
        Me.PanelAll.Controls.Add(Me.GridProduct)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Left)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Right)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Top)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Bottom)
        Me.PanelAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAll.Location = New System.Drawing.Point(0, 23)
        Me.PanelAll.Name = "PanelAll"
        Me.PanelAll.Size = New System.Drawing.Size(1125, 511)
        Me.PanelAll.TabIndex = 1
        '
        'Grid
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance4
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance3
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance6.BackColor = System.Drawing.Color.RoyalBlue
        Appearance6.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance51
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance1
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.TextHAlignAsString = "Left"
        Appearance28.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance30.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance30
        Appearance47.BackColor = System.Drawing.Color.AliceBlue
        Appearance47.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance47
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance5
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 83)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(1125, 153)
        Me.Grid.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách đơn đặt hàng")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtBC)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cboGroup)
        Me.Panel2.Controls.Add(Me.cboObject)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.dtFrom)
        Me.Panel2.Controls.Add(Me.dtTo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1125, 30)
        Me.Panel2.TabIndex = 0
        '
        'txtBC
        '
        Me.txtBC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBC.Location = New System.Drawing.Point(39, 3)
        Me.txtBC.MaxLength = 100
        Me.txtBC.Name = "txtBC"
        Me.txtBC.Size = New System.Drawing.Size(161, 22)
        Me.txtBC.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.txtBC, "Scan mã vạch của phiếu, hoặc nhập số phiếu vào để tìm kiếm")
        '
        'Label24
        '
        Me.Label24.Image = My.Resources.Resources.Barcode_32x32
        Me.Label24.Location = New System.Drawing.Point(2, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 23)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "       "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(206, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Nhóm KH"
        '
        'cboGroup
        '
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.AutoSize = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Appearance104.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance104
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance106.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance106.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance106.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance106
        Appearance107.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance107
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance100.BackColor2 = System.Drawing.SystemColors.Control
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance100
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance108
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance101.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance148.BorderColor = System.Drawing.Color.Silver
        Appearance148.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance148
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance114.BackColor = System.Drawing.SystemColors.Control
        Appearance114.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance114.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance114.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance114
        Appearance115.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance115
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Appearance116.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance116
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance117.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance117
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.Location = New System.Drawing.Point(262, 4)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(149, 22)
        Me.cboGroup.TabIndex = 0
        '
        'cboObject
        '
        Me.cboObject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboObject.AutoEdit = False
        Me.cboObject.AutoSize = False
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance29
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance33
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance21
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance34.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance35
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(515, 5)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(598, 22)
        Me.cboObject.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(417, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Khách hàng(CtrF)"
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(704, 5)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(90, 21)
        Me.dtFrom.TabIndex = 4
        Me.dtFrom.Visible = False
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(800, 5)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(90, 21)
        Me.dtTo.TabIndex = 3
        Me.dtTo.Visible = False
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
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(0, 236)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 48
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        '_PanelAll_Toolbars_Dock_Area_Left
        '
        Me._PanelAll_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelAll_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 53)
        Me._PanelAll_Toolbars_Dock_Area_Left.Name = "_PanelAll_Toolbars_Dock_Area_Left"
        Me._PanelAll_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 458)
        Me._PanelAll_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.FontData.BoldAsString = "True"
        Me.tbManager.Appearance = Appearance37
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.PanelAll
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        btnAdd_Toolbar.InstanceProps.IsFirstInGroup = True
        btnEdit.InstanceProps.IsFirstInGroup = True
        lblTime_Toolbar.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnBanLe, btnAdd_Toolbar, btnEdit, btnDel_Toolbar, btnView, bntExportVAT, btnRefresh_Toolbar, lblTime_Toolbar, cboTime_Toolbar})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        btnAdd.SharedProps.AllowMultipleInstances = False
        Appearance103.FontData.BoldAsString = "True"
        Appearance103.Image = My.Resources.Resources.add
        Appearance103.TextHAlignAsString = "Left"
        btnAdd.SharedProps.AppearancesSmall.Appearance = Appearance103
        btnAdd.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        btnAdd.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnAdd.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        btnEdit_Toolbar.SharedProps.AllowMultipleInstances = False
        Appearance105.FontData.BoldAsString = "True"
        Appearance105.Image = My.Resources.Resources.edit2
        Appearance105.TextHAlignAsString = "Left"
        btnEdit_Toolbar.SharedProps.AppearancesSmall.Appearance = Appearance105
        btnEdit_Toolbar.SharedProps.Caption = "Hiệu chỉnh (F6)"
        btnEdit_Toolbar.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnEdit_Toolbar.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        btnDel.SharedProps.AllowMultipleInstances = False
        Appearance109.FontData.BoldAsString = "True"
        Appearance109.Image = My.Resources.Resources.exit_child
        Appearance109.TextHAlignAsString = "Left"
        btnDel.SharedProps.AppearancesSmall.Appearance = Appearance109
        btnDel.SharedProps.Caption = "Xóa"
        btnDel.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        lblTime.SharedProps.AllowMultipleInstances = False
        Appearance110.FontData.BoldAsString = "True"
        lblTime.SharedProps.AppearancesSmall.Appearance = Appearance110
        lblTime.SharedProps.Caption = "Thời gian"
        cboTime.SharedProps.AllowMultipleInstances = False
        cboTime.SharedProps.Caption = "Thời gian"
        ValueListItem14.DataValue = "ValueListItem1"
        ValueListItem14.DisplayText = "Hôm nay"
        ValueListItem15.DataValue = "ValueListItem2"
        ValueListItem15.DisplayText = "Hôm qua"
        ValueListItem16.DataValue = "ValueListItem3"
        ValueListItem16.DisplayText = "Tuần này"
        ValueListItem17.DataValue = "ValueListItem4"
        ValueListItem17.DisplayText = "Tuần trước"
        ValueListItem18.DataValue = "ValueListItem5"
        ValueListItem18.DisplayText = "Tháng này"
        ValueListItem19.DataValue = "ValueListItem6"
        ValueListItem19.DisplayText = "Tháng trước"
        ValueListItem20.DataValue = "ValueListItem7"
        ValueListItem20.DisplayText = "Tùy chọn..."
        ValueList3.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20})
        cboTime.ValueList = ValueList3
        Appearance111.FontData.BoldAsString = "True"
        Appearance111.Image = My.Resources.Resources.view
        Appearance111.TextHAlignAsString = "Left"
        BtnView_Toolbar.SharedProps.AppearancesSmall.Appearance = Appearance111
        BtnView_Toolbar.SharedProps.Caption = "Xem (Ctrl+X)"
        BtnView_Toolbar.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        BtnView_Toolbar.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Appearance112.FontData.BoldAsString = "True"
        Appearance112.Image = My.Resources.Resources.refresh
        Appearance112.TextHAlignAsString = "Left"
        btnRefresh.SharedProps.AppearancesSmall.Appearance = Appearance112
        btnRefresh.SharedProps.Caption = "Refresh (F5)"
        btnRefresh.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnRefresh.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F5
        Appearance113.FontData.BoldAsString = "True"
        lblShowGroup.SharedProps.AppearancesSmall.Appearance = Appearance113
        lblShowGroup.SharedProps.Caption = "Hiển thị theo nhóm"
        lblQuay.SharedProps.Caption = "Quầy"
        Appearance118.FontData.BoldAsString = "True"
        cboCounter.EditAppearance = Appearance118
        Appearance119.FontData.BoldAsString = "True"
        cboCounter.SharedProps.AppearancesSmall.Appearance = Appearance119
        cboCounter.SharedProps.Caption = "Counter"
        cboCounter.ValueList = ValueList1
        Appearance120.Image = My.Resources.Resources.sales32
        btnBanLe_Menu.SharedProps.AppearancesSmall.Appearance = Appearance120
        btnBanLe_Menu.SharedProps.Caption = "Bán lẻ"
        btnBanLe_Menu.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance130.Image = My.Resources.Resources.Excel2002
        bntExportVAT_Menu.SharedProps.AppearancesSmall.Appearance = Appearance130
        bntExportVAT_Menu.SharedProps.Caption = "Export VAT"
        bntExportVAT_Menu.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnAdd, btnEdit_Toolbar, btnDel, lblTime, cboTime, BtnView_Toolbar, btnRefresh, lblShowGroup, lblQuay, cboCounter, btnBanLe_Menu, bntExportVAT_Menu})
        '
        '_PanelAll_Toolbars_Dock_Area_Right
        '
        Me._PanelAll_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelAll_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1125, 53)
        Me._PanelAll_Toolbars_Dock_Area_Right.Name = "_PanelAll_Toolbars_Dock_Area_Right"
        Me._PanelAll_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 458)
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
        Me._PanelAll_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1125, 53)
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
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1125, 0)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'LabelStatus
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 8.0!
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.LabelStatus.Appearance = Appearance7
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Location = New System.Drawing.Point(0, 534)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(1125, 30)
        Me.LabelStatus.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.SizeInPoints = 12.0!
        Appearance23.Image = My.Resources.Resources.sale
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance23
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(25, 25)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1125, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Sổ phiếu xuất"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1125, 23)
        Me.Panel1.TabIndex = 3
        '
        'T_VatInfo
        '
        Me.T_VatInfo.Name = "T_VatInfo"
        Me.T_VatInfo.Size = New System.Drawing.Size(186, 22)
        Me.T_VatInfo.Text = "Mẫu VAT"
        '
        'FrmOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1125, 564)
        Me.Controls.Add(Me.PanelAll)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmOrder"
        Me.Text = "TorbeVia.net"
        Me.ctMenu.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAll.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
