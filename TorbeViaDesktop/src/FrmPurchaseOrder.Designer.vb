<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPurchaseOrder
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
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool5 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool5 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool6 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblShowGroup")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAED2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorScreen = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.XuấtDanhSáchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XuấtChiTiếtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XuấtĐầyĐủToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorExport = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Status = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_StatusPurchasing = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_StatusFail = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_StatusOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_isFinish = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NotFinish = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_inspect = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_no_inspect = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_MoveOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CopyPurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_CopyQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CopyOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_copyxuatkhac = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SendHQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SendHQ_All = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SendHQ_NoSend = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SendHQ_SelectedItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAED = New System.Windows.Forms.ToolStripSeparator()
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.PanelAll = New System.Windows.Forms.Panel()
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter()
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctMenu.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAll.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.SeparatorAED2, Me.T_Layout, Me.T_Search, Me.T_Print, Me.SeparatorScreen, Me.T_Export, Me.SeparatorExport, Me.T_Status, Me.T_MoveOrder, Me.T_Copy, Me.T_SendHQ})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(224, 336)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(223, 22)
        Me.T_View.Text = "Xem/Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(223, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(223, 22)
        Me.T_DEL.Text = "Xóa phiếu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(220, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(223, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(223, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'SeparatorAED2
        '
        Me.SeparatorAED2.Name = "SeparatorAED2"
        Me.SeparatorAED2.Size = New System.Drawing.Size(220, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(223, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(223, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(223, 22)
        Me.T_Print.Text = "In ấn"
        '
        'SeparatorScreen
        '
        Me.SeparatorScreen.Name = "SeparatorScreen"
        Me.SeparatorScreen.Size = New System.Drawing.Size(220, 6)
        '
        'T_Export
        '
        Me.T_Export.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XuấtDanhSáchToolStripMenuItem, Me.XuấtChiTiếtToolStripMenuItem, Me.XuấtĐầyĐủToolStripMenuItem})
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = ""
        Me.T_Export.Size = New System.Drawing.Size(223, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'XuấtDanhSáchToolStripMenuItem
        '
        Me.XuấtDanhSáchToolStripMenuItem.Name = "XuấtDanhSáchToolStripMenuItem"
        Me.XuấtDanhSáchToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.XuấtDanhSáchToolStripMenuItem.Text = "Xuất danh sách"
        '
        'XuấtChiTiếtToolStripMenuItem
        '
        Me.XuấtChiTiếtToolStripMenuItem.Name = "XuấtChiTiếtToolStripMenuItem"
        Me.XuấtChiTiếtToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.XuấtChiTiếtToolStripMenuItem.Text = "Xuất chi tiết"
        '
        'XuấtĐầyĐủToolStripMenuItem
        '
        Me.XuấtĐầyĐủToolStripMenuItem.Name = "XuấtĐầyĐủToolStripMenuItem"
        Me.XuấtĐầyĐủToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.XuấtĐầyĐủToolStripMenuItem.Text = "Xuất đầy đủ"
        '
        'SeparatorExport
        '
        Me.SeparatorExport.Name = "SeparatorExport"
        Me.SeparatorExport.Size = New System.Drawing.Size(220, 6)
        '
        'T_Status
        '
        Me.T_Status.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_StatusPurchasing, Me.T_StatusFail, Me.T_StatusOrder, Me.ToolStripSeparator2, Me.T_isFinish, Me.T_NotFinish, Me.ToolStripMenuItem1, Me.T_inspect, Me.T_no_inspect})
        Me.T_Status.ForeColor = System.Drawing.Color.Navy
        Me.T_Status.Image = My.Resources.Resources.Task_New
        Me.T_Status.Name = "T_Status"
        Me.T_Status.Size = New System.Drawing.Size(223, 22)
        Me.T_Status.Text = "Cập nhật trạng thái"
        '
        'T_StatusPurchasing
        '
        Me.T_StatusPurchasing.ForeColor = System.Drawing.Color.Navy
        Me.T_StatusPurchasing.Name = "T_StatusPurchasing"
        Me.T_StatusPurchasing.Size = New System.Drawing.Size(158, 22)
        Me.T_StatusPurchasing.Text = "Đang đặt hàng"
        '
        'T_StatusFail
        '
        Me.T_StatusFail.ForeColor = System.Drawing.Color.Navy
        Me.T_StatusFail.Name = "T_StatusFail"
        Me.T_StatusFail.Size = New System.Drawing.Size(158, 22)
        Me.T_StatusFail.Text = "Hủy đặt hàng"
        '
        'T_StatusOrder
        '
        Me.T_StatusOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_StatusOrder.Name = "T_StatusOrder"
        Me.T_StatusOrder.Size = New System.Drawing.Size(158, 22)
        Me.T_StatusOrder.Text = "Xuất hàng"
        Me.T_StatusOrder.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(155, 6)
        '
        'T_isFinish
        '
        Me.T_isFinish.ForeColor = System.Drawing.Color.Navy
        Me.T_isFinish.Name = "T_isFinish"
        Me.T_isFinish.Size = New System.Drawing.Size(158, 22)
        Me.T_isFinish.Text = "Hoàn thành"
        '
        'T_NotFinish
        '
        Me.T_NotFinish.ForeColor = System.Drawing.Color.Navy
        Me.T_NotFinish.Name = "T_NotFinish"
        Me.T_NotFinish.Size = New System.Drawing.Size(158, 22)
        Me.T_NotFinish.Text = "Chưa hoàn thành"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(155, 6)
        '
        'T_inspect
        '
        Me.T_inspect.ForeColor = System.Drawing.Color.Navy
        Me.T_inspect.Name = "T_inspect"
        Me.T_inspect.Size = New System.Drawing.Size(158, 22)
        Me.T_inspect.Text = "Duyệt"
        '
        'T_no_inspect
        '
        Me.T_no_inspect.ForeColor = System.Drawing.Color.Navy
        Me.T_no_inspect.Name = "T_no_inspect"
        Me.T_no_inspect.Size = New System.Drawing.Size(158, 22)
        Me.T_no_inspect.Text = "Chưa duyệt"
        '
        'T_MoveOrder
        '
        Me.T_MoveOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_MoveOrder.Image = My.Resources.Resources._exit
        Me.T_MoveOrder.Name = "T_MoveOrder"
        Me.T_MoveOrder.Size = New System.Drawing.Size(223, 22)
        Me.T_MoveOrder.Text = "Chuyển thành phiếu xuất hàng"
        '
        'T_Copy
        '
        Me.T_Copy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_CopyPurchaseOrder, Me.ToolStripSeparator4, Me.T_CopyQuote, Me.T_CopyOrder, Me.T_copyxuatkhac})
        Me.T_Copy.ForeColor = System.Drawing.Color.Navy
        Me.T_Copy.Image = My.Resources.Resources.COPY
        Me.T_Copy.Name = "T_Copy"
        Me.T_Copy.Size = New System.Drawing.Size(223, 22)
        Me.T_Copy.Text = "Sao chép thành"
        '
        'T_CopyPurchaseOrder
        '
        Me.T_CopyPurchaseOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_CopyPurchaseOrder.Name = "T_CopyPurchaseOrder"
        Me.T_CopyPurchaseOrder.Size = New System.Drawing.Size(165, 22)
        Me.T_CopyPurchaseOrder.Text = "Phiếu đặt hàng mới"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(162, 6)
        '
        'T_CopyQuote
        '
        Me.T_CopyQuote.ForeColor = System.Drawing.Color.Navy
        Me.T_CopyQuote.Name = "T_CopyQuote"
        Me.T_CopyQuote.Size = New System.Drawing.Size(165, 22)
        Me.T_CopyQuote.Text = "Phiếu báo giá"
        '
        'T_CopyOrder
        '
        Me.T_CopyOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_CopyOrder.Name = "T_CopyOrder"
        Me.T_CopyOrder.Size = New System.Drawing.Size(165, 22)
        Me.T_CopyOrder.Text = "Phiếu xuất hàng"
        '
        'T_copyxuatkhac
        '
        Me.T_copyxuatkhac.Name = "T_copyxuatkhac"
        Me.T_copyxuatkhac.Size = New System.Drawing.Size(165, 22)
        Me.T_copyxuatkhac.Text = "Phiếu xuất khác"
        '
        'T_SendHQ
        '
        Me.T_SendHQ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_SendHQ_All, Me.T_SendHQ_NoSend, Me.T_SendHQ_SelectedItem})
        Me.T_SendHQ.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ.Image = My.Resources.Resources.package32
        Me.T_SendHQ.Name = "T_SendHQ"
        Me.T_SendHQ.Size = New System.Drawing.Size(223, 22)
        Me.T_SendHQ.Text = "Gửi dữ liệu lên HQ"
        '
        'T_SendHQ_All
        '
        Me.T_SendHQ_All.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ_All.Name = "T_SendHQ_All"
        Me.T_SendHQ_All.Size = New System.Drawing.Size(153, 22)
        Me.T_SendHQ_All.Text = "Gửi tất cả"
        '
        'T_SendHQ_NoSend
        '
        Me.T_SendHQ_NoSend.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ_NoSend.Name = "T_SendHQ_NoSend"
        Me.T_SendHQ_NoSend.Size = New System.Drawing.Size(153, 22)
        Me.T_SendHQ_NoSend.Text = "Phiếu chưa gửi"
        '
        'T_SendHQ_SelectedItem
        '
        Me.T_SendHQ_SelectedItem.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ_SelectedItem.Name = "T_SendHQ_SelectedItem"
        Me.T_SendHQ_SelectedItem.Size = New System.Drawing.Size(153, 22)
        Me.T_SendHQ_SelectedItem.Text = "Phiếu đang chọn"
        '
        'SeparatorAED
        '
        Me.SeparatorAED.Name = "SeparatorAED"
        Me.SeparatorAED.Size = New System.Drawing.Size(170, 6)
        '
        'GridProduct
        '
        Appearance81.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance81
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance1
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance76
        Appearance64.BackColor = System.Drawing.Color.RoyalBlue
        Appearance64.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance64
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance66
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance82
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance50.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.TextHAlignAsString = "Left"
        Appearance50.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance50
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance77.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance77
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance67
        Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance57
        Me.GridProduct.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridProduct.Location = New System.Drawing.Point(0, 212)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(871, 240)
        Me.GridProduct.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.GridProduct, "Danh sách hàng trong đơn đặt hàng")
        '
        'PanelAll
        '
        Me.PanelAll.Controls.Add(Me.Grid)
        Me.PanelAll.Controls.Add(Me.CollapsibleSplitter1)
        Me.PanelAll.Controls.Add(Me.dtTo)
        Me.PanelAll.Controls.Add(Me.dtFrom)
        Me.PanelAll.Controls.Add(Me.GridProduct)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Left)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Right)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Top)
        Me.PanelAll.Controls.Add(Me._PanelAll_Toolbars_Dock_Area_Bottom)
        Me.PanelAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAll.Location = New System.Drawing.Point(0, 23)
        Me.PanelAll.Name = "PanelAll"
        Me.PanelAll.Size = New System.Drawing.Size(871, 452)
        Me.PanelAll.TabIndex = 1
        '
        'Grid
        '
        Appearance78.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance78
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance73.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance73
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance58
        Appearance59.BackColor = System.Drawing.Color.RoyalBlue
        Appearance59.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance59
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance47
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance60
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance49
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.TextHAlignAsString = "Left"
        Appearance52.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance74.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance74
        Appearance46.BackColor = System.Drawing.Color.AliceBlue
        Appearance46.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance46
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance48
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 28)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(871, 176)
        Me.Grid.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách đơn đặt hàng")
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
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(0, 204)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 48
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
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
        Me._PanelAll_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 424)
        Me._PanelAll_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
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
        LabelTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool6, ButtonTool7, LabelTool4, ComboBoxTool1, LabelTool1, ComboBoxTool2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        ButtonTool8.SharedProps.AllowMultipleInstances = False
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.Image = My.Resources.Resources.document_new
        Appearance54.TextHAlignAsString = "Left"
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance54
        ButtonTool8.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool8.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        ButtonTool9.SharedProps.AllowMultipleInstances = False
        Appearance79.FontData.BoldAsString = "True"
        Appearance79.Image = My.Resources.Resources.edit2
        Appearance79.TextHAlignAsString = "Left"
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance79
        ButtonTool9.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool9.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool9.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool10.SharedProps.AllowMultipleInstances = False
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.Image = My.Resources.Resources.exit_child
        Appearance83.TextHAlignAsString = "Left"
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance83
        ButtonTool10.SharedProps.Caption = "Xóa (Del)"
        ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool10.SharedProps.Shortcut = System.Windows.Forms.Shortcut.Del
        LabelTool5.SharedProps.AllowMultipleInstances = False
        Appearance56.FontData.BoldAsString = "True"
        LabelTool5.SharedProps.AppearancesSmall.Appearance = Appearance56
        LabelTool5.SharedProps.Caption = "Thời gian"
        ComboBoxTool5.SharedProps.AllowMultipleInstances = False
        ComboBoxTool5.SharedProps.Caption = "Thời gian"
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Tất cả"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Hôm nay"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "Hôm qua"
        ValueListItem4.DataValue = "ValueListItem3"
        ValueListItem4.DisplayText = "Tuần này"
        ValueListItem5.DataValue = "ValueListItem4"
        ValueListItem5.DisplayText = "Tuần trước"
        ValueListItem6.DataValue = "ValueListItem5"
        ValueListItem6.DisplayText = "Tháng này"
        ValueListItem7.DataValue = "ValueListItem6"
        ValueListItem7.DisplayText = "Tháng trước"
        ValueListItem8.DataValue = "ValueListItem7"
        ValueListItem8.DisplayText = "Tùy chọn..."
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        ComboBoxTool5.ValueList = ValueList1
        LabelTool3.SharedProps.AllowMultipleInstances = False
        Appearance65.FontData.BoldAsString = "True"
        LabelTool3.SharedProps.AppearancesSmall.Appearance = Appearance65
        LabelTool3.SharedProps.Caption = "Trạng thái"
        ComboBoxTool6.SharedProps.AllowMultipleInstances = False
        ComboBoxTool6.SharedProps.Caption = "Trạng thái"
        ComboBoxTool6.ValueList = ValueList2
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.Image = My.Resources.Resources.view
        Appearance53.TextHAlignAsString = "Left"
        ButtonTool4.SharedProps.AppearancesSmall.Appearance = Appearance53
        ButtonTool4.SharedProps.Caption = "Xem (Ctrl+X)"
        ButtonTool4.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool4.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Appearance84.FontData.BoldAsString = "True"
        Appearance84.Image = My.Resources.Resources.refresh
        Appearance84.TextHAlignAsString = "Left"
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance84
        ButtonTool5.SharedProps.Caption = "Refresh (F5)"
        ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool5.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F5
        Appearance69.FontData.BoldAsString = "True"
        LabelTool2.SharedProps.AppearancesSmall.Appearance = Appearance69
        LabelTool2.SharedProps.Caption = "Hiển thị theo nhóm"
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, LabelTool5, ComboBoxTool5, LabelTool3, ComboBoxTool6, ButtonTool4, ButtonTool5, LabelTool2})
        '
        '_PanelAll_Toolbars_Dock_Area_Right
        '
        Me._PanelAll_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelAll_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(871, 28)
        Me._PanelAll_Toolbars_Dock_Area_Right.Name = "_PanelAll_Toolbars_Dock_Area_Right"
        Me._PanelAll_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 424)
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
        Me._PanelAll_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(871, 28)
        Me._PanelAll_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_PanelAll_Toolbars_Dock_Area_Bottom
        '
        Me._PanelAll_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 452)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Name = "_PanelAll_Toolbars_Dock_Area_Bottom"
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(871, 0)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'LabelStatus
        '
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.FontData.SizeInPoints = 8.0!
        Appearance71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance71.TextHAlignAsString = "Left"
        Appearance71.TextVAlignAsString = "Middle"
        Me.LabelStatus.Appearance = Appearance71
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Location = New System.Drawing.Point(0, 475)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(871, 30)
        Me.LabelStatus.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.FontData.SizeInPoints = 12.0!
        Appearance51.Image = My.Resources.Resources.DatHangXuat
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance51
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(871, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Đơn đặt hàng bán"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(871, 23)
        Me.Panel1.TabIndex = 3
        '
        'FrmPurchaseOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(871, 505)
        Me.Controls.Add(Me.PanelAll)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmPurchaseOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.ctMenu.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAll.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents T_Status As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_StatusPurchasing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_StatusFail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorAED As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorScreen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorExport As ToolStripSeparator
    Friend WithEvents T_MoveOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_CopyPurchaseOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_CopyQuote As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents T_CopyOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_StatusOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_isFinish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NotFinish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_inspect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_no_inspect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SendHQ As ToolStripMenuItem
    Friend WithEvents T_SendHQ_All As ToolStripMenuItem
    Friend WithEvents T_SendHQ_NoSend As ToolStripMenuItem
    Friend WithEvents T_SendHQ_SelectedItem As ToolStripMenuItem
    Friend WithEvents T_copyxuatkhac As ToolStripMenuItem
    Friend WithEvents XuấtDanhSáchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents XuấtChiTiếtToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents XuấtĐầyĐủToolStripMenuItem As ToolStripMenuItem
End Class
