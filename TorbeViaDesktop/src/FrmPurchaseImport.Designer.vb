<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPurchaseImport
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance267 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance353 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance313 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance321 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance289 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim btnAdd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim btnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim btnDel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim btnview As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim btnRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim lblTime As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim lblStatus As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim cboStatus As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim btnAdd1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnEdit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnDel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblTime1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboTime1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim lblStatus1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboStatus1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim btnview1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance288 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnRefresh1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance276 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblShowGroup As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblShowGroup")
        Dim Appearance319 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance239 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuDel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorAED2 = New System.Windows.Forms.ToolStripSeparator
        Me.tMnuLayout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorScreen = New System.Windows.Forms.ToolStripSeparator
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuExport = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ExportDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Exportfull = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorExport = New System.Windows.Forms.ToolStripSeparator
        Me.tMnuStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuStatusDangDatHang = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuStatusDaHuy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Finish = New System.Windows.Forms.ToolStripMenuItem
        Me.T_NotFinish = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Inspect = New System.Windows.Forms.ToolStripMenuItem
        Me.T_NotInspect = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuMove = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tMnuCopyNewPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tMnuCopyToPhieuNhapHang = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SendHQ = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SendHQ_All = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SendHQ_NoSendItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SendHQ_SelectedItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorAED = New System.Windows.Forms.ToolStripSeparator
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelAll = New System.Windows.Forms.Panel
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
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
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.tMnuAdd, Me.tMnuDel, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.SeparatorAED2, Me.tMnuLayout, Me.T_Print, Me.tMnuSearch, Me.SeparatorScreen, Me.ExportExcelToolStripMenuItem, Me.SeparatorExport, Me.tMnuStatus, Me.tMnuMove, Me.tMnuCopy, Me.T_SendHQ})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(226, 336)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(225, 22)
        Me.T_View.Text = "Xem/Hiệu chỉnh"
        '
        'tMnuAdd
        '
        Me.tMnuAdd.ForeColor = System.Drawing.Color.Navy
        Me.tMnuAdd.Image = My.Resources.Resources.document_add
        Me.tMnuAdd.Name = "tMnuAdd"
        Me.tMnuAdd.ShortcutKeyDisplayString = "Ctrl+T"
        Me.tMnuAdd.Size = New System.Drawing.Size(225, 22)
        Me.tMnuAdd.Text = "Thêm mới"
        '
        'tMnuDel
        '
        Me.tMnuDel.ForeColor = System.Drawing.Color.Navy
        Me.tMnuDel.Image = My.Resources.Resources.exit_child
        Me.tMnuDel.Name = "tMnuDel"
        Me.tMnuDel.ShortcutKeyDisplayString = "Del"
        Me.tMnuDel.Size = New System.Drawing.Size(225, 22)
        Me.tMnuDel.Text = "Xóa phiếu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(222, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(225, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(225, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'SeparatorAED2
        '
        Me.SeparatorAED2.Name = "SeparatorAED2"
        Me.SeparatorAED2.Size = New System.Drawing.Size(222, 6)
        '
        'tMnuLayout
        '
        Me.tMnuLayout.ForeColor = System.Drawing.Color.Navy
        Me.tMnuLayout.Image = My.Resources.Resources.table_sql_check
        Me.tMnuLayout.Name = "tMnuLayout"
        Me.tMnuLayout.Size = New System.Drawing.Size(225, 22)
        Me.tMnuLayout.Text = "Điều chỉnh hiển thị"
        '
        'T_Print
        '
        Me.T_Print.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(225, 22)
        Me.T_Print.Text = "In ấn"
        '
        'tMnuSearch
        '
        Me.tMnuSearch.ForeColor = System.Drawing.Color.Navy
        Me.tMnuSearch.Image = My.Resources.Resources.find
        Me.tMnuSearch.Name = "tMnuSearch"
        Me.tMnuSearch.ShortcutKeyDisplayString = "F3"
        Me.tMnuSearch.Size = New System.Drawing.Size(225, 22)
        Me.tMnuSearch.Text = "Tìm kiếm"
        '
        'SeparatorScreen
        '
        Me.SeparatorScreen.Name = "SeparatorScreen"
        Me.SeparatorScreen.Size = New System.Drawing.Size(222, 6)
        '
        'ExportExcelToolStripMenuItem
        '
        Me.ExportExcelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tMnuExport, Me.T_ExportDetail, Me.T_Exportfull})
        Me.ExportExcelToolStripMenuItem.Image = My.Resources.Resources.Excel2002
        Me.ExportExcelToolStripMenuItem.Name = "ExportExcelToolStripMenuItem"
        Me.ExportExcelToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ExportExcelToolStripMenuItem.Text = "Export excel"
        '
        'tMnuExport
        '
        Me.tMnuExport.ForeColor = System.Drawing.Color.Navy
        Me.tMnuExport.Image = My.Resources.Resources.Excel2002
        Me.tMnuExport.Name = "tMnuExport"
        Me.tMnuExport.ShortcutKeyDisplayString = ""
        Me.tMnuExport.Size = New System.Drawing.Size(152, 22)
        Me.tMnuExport.Text = "Xuất danh sách"
        '
        'T_ExportDetail
        '
        Me.T_ExportDetail.Image = My.Resources.Resources.Excel2002
        Me.T_ExportDetail.Name = "T_ExportDetail"
        Me.T_ExportDetail.Size = New System.Drawing.Size(152, 22)
        Me.T_ExportDetail.Text = "Xuất chi tiết"
        '
        'T_Exportfull
        '
        Me.T_Exportfull.Image = My.Resources.Resources.Excel2002
        Me.T_Exportfull.Name = "T_Exportfull"
        Me.T_Exportfull.Size = New System.Drawing.Size(152, 22)
        Me.T_Exportfull.Text = "Đầy đủ"
        '
        'SeparatorExport
        '
        Me.SeparatorExport.Name = "SeparatorExport"
        Me.SeparatorExport.Size = New System.Drawing.Size(222, 6)
        '
        'tMnuStatus
        '
        Me.tMnuStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tMnuStatusDangDatHang, Me.tMnuStatusDaHuy, Me.ToolStripSeparator2, Me.T_Finish, Me.T_NotFinish, Me.ToolStripSeparator3, Me.T_Inspect, Me.T_NotInspect})
        Me.tMnuStatus.ForeColor = System.Drawing.Color.Navy
        Me.tMnuStatus.Image = My.Resources.Resources.Task_New
        Me.tMnuStatus.Name = "tMnuStatus"
        Me.tMnuStatus.Size = New System.Drawing.Size(225, 22)
        Me.tMnuStatus.Text = "Cập nhật trạng thái"
        '
        'tMnuStatusDangDatHang
        '
        Me.tMnuStatusDangDatHang.ForeColor = System.Drawing.Color.Navy
        Me.tMnuStatusDangDatHang.Name = "tMnuStatusDangDatHang"
        Me.tMnuStatusDangDatHang.Size = New System.Drawing.Size(158, 22)
        Me.tMnuStatusDangDatHang.Text = "Đang đặt hàng"
        '
        'tMnuStatusDaHuy
        '
        Me.tMnuStatusDaHuy.ForeColor = System.Drawing.Color.Navy
        Me.tMnuStatusDaHuy.Name = "tMnuStatusDaHuy"
        Me.tMnuStatusDaHuy.Size = New System.Drawing.Size(158, 22)
        Me.tMnuStatusDaHuy.Text = "Đã hủy"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(155, 6)
        '
        'T_Finish
        '
        Me.T_Finish.ForeColor = System.Drawing.Color.Navy
        Me.T_Finish.Name = "T_Finish"
        Me.T_Finish.Size = New System.Drawing.Size(158, 22)
        Me.T_Finish.Text = "Hoàn thành"
        '
        'T_NotFinish
        '
        Me.T_NotFinish.ForeColor = System.Drawing.Color.Navy
        Me.T_NotFinish.Name = "T_NotFinish"
        Me.T_NotFinish.Size = New System.Drawing.Size(158, 22)
        Me.T_NotFinish.Text = "Chưa hoàn thành"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(155, 6)
        '
        'T_Inspect
        '
        Me.T_Inspect.ForeColor = System.Drawing.Color.Navy
        Me.T_Inspect.Name = "T_Inspect"
        Me.T_Inspect.Size = New System.Drawing.Size(158, 22)
        Me.T_Inspect.Text = "Duyệt"
        '
        'T_NotInspect
        '
        Me.T_NotInspect.ForeColor = System.Drawing.Color.Navy
        Me.T_NotInspect.Name = "T_NotInspect"
        Me.T_NotInspect.Size = New System.Drawing.Size(158, 22)
        Me.T_NotInspect.Text = "Chưa duyệt"
        '
        'tMnuMove
        '
        Me.tMnuMove.ForeColor = System.Drawing.Color.Navy
        Me.tMnuMove.Image = My.Resources.Resources.server_to_client
        Me.tMnuMove.Name = "tMnuMove"
        Me.tMnuMove.Size = New System.Drawing.Size(225, 22)
        Me.tMnuMove.Text = "Chuyển thành phiếu nhập hàng"
        '
        'tMnuCopy
        '
        Me.tMnuCopy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tMnuCopyNewPurchase, Me.ToolStripSeparator4, Me.tMnuCopyToPhieuNhapHang})
        Me.tMnuCopy.ForeColor = System.Drawing.Color.Navy
        Me.tMnuCopy.Image = My.Resources.Resources.COPY
        Me.tMnuCopy.Name = "tMnuCopy"
        Me.tMnuCopy.Size = New System.Drawing.Size(225, 22)
        Me.tMnuCopy.Text = "Sao chép"
        '
        'tMnuCopyNewPurchase
        '
        Me.tMnuCopyNewPurchase.ForeColor = System.Drawing.Color.Navy
        Me.tMnuCopyNewPurchase.Name = "tMnuCopyNewPurchase"
        Me.tMnuCopyNewPurchase.Size = New System.Drawing.Size(159, 22)
        Me.tMnuCopyNewPurchase.Text = "Đơn đặt hàng mới"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(156, 6)
        '
        'tMnuCopyToPhieuNhapHang
        '
        Me.tMnuCopyToPhieuNhapHang.ForeColor = System.Drawing.Color.Navy
        Me.tMnuCopyToPhieuNhapHang.Name = "tMnuCopyToPhieuNhapHang"
        Me.tMnuCopyToPhieuNhapHang.Size = New System.Drawing.Size(159, 22)
        Me.tMnuCopyToPhieuNhapHang.Text = "Phiếu nhập hàng"
        '
        'T_SendHQ
        '
        Me.T_SendHQ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_SendHQ_All, Me.T_SendHQ_NoSendItem, Me.T_SendHQ_SelectedItem})
        Me.T_SendHQ.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ.Image = My.Resources.Resources.package32
        Me.T_SendHQ.Name = "T_SendHQ"
        Me.T_SendHQ.Size = New System.Drawing.Size(225, 22)
        Me.T_SendHQ.Text = "Gửi dữ liệu lên HQ"
        '
        'T_SendHQ_All
        '
        Me.T_SendHQ_All.ForeColor = System.Drawing.Color.Navy
        Me.T_SendHQ_All.Name = "T_SendHQ_All"
        Me.T_SendHQ_All.Size = New System.Drawing.Size(153, 22)
        Me.T_SendHQ_All.Text = "Gửi tất cả"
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
        'SeparatorAED
        '
        Me.SeparatorAED.Name = "SeparatorAED"
        Me.SeparatorAED.Size = New System.Drawing.Size(170, 6)
        '
        'GridProduct
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance5
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance16
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance40.BackColor = System.Drawing.Color.RoyalBlue
        Appearance40.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.GridProduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance267.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance267
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Match
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance313.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance313
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance321.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance321.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance321.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance321.FontData.BoldAsString = "True"
        Appearance321.TextHAlignAsString = "Left"
        Appearance321.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance321
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance289.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance289
        Appearance353.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance353.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance353.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance353
        Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance239.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance239.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance239.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance239.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance239
        Me.GridProduct.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridProduct.Location = New System.Drawing.Point(0, 256)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(895, 240)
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
        Me.PanelAll.Size = New System.Drawing.Size(895, 496)
        Me.PanelAll.TabIndex = 1
        '
        'Grid
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance6
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance7
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance2
        Appearance1.BackColor = System.Drawing.Color.RoyalBlue
        Appearance1.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance27
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance20
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance26.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance26
        Appearance36.BackColor = System.Drawing.Color.AliceBlue
        Appearance36.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance36
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance11
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 28)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(895, 220)
        Me.Grid.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách đơn đặt hàng")
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.[Flat]
        Me.CollapsibleSplitter1.ControlToHide = Me.GridProduct
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(0, 248)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 64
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
        Me._PanelAll_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 468)
        Me._PanelAll_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.PanelAll
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        lblTime.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnAdd, btnEdit, btnDel, btnview, btnRefresh, lblTime, cboTime, lblStatus, cboStatus})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        btnAdd1.SharedProps.AllowMultipleInstances = False
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.Image = My.Resources.Resources.document_new
        Appearance38.TextHAlignAsString = "Left"
        btnAdd1.SharedProps.AppearancesSmall.Appearance = Appearance38
        btnAdd1.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        btnAdd1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnAdd1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        btnEdit1.SharedProps.AllowMultipleInstances = False
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.Image = My.Resources.Resources.edit1
        Appearance73.TextHAlignAsString = "Left"
        btnEdit1.SharedProps.AppearancesSmall.Appearance = Appearance73
        btnEdit1.SharedProps.Caption = "Hiệu chỉnh (F6)"
        btnEdit1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnEdit1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        btnDel1.SharedProps.AllowMultipleInstances = False
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.Image = My.Resources.Resources.exit_child
        Appearance58.TextHAlignAsString = "Left"
        btnDel1.SharedProps.AppearancesSmall.Appearance = Appearance58
        btnDel1.SharedProps.Caption = "Xóa (Del)"
        btnDel1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnDel1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.Del
        lblTime1.SharedProps.AllowMultipleInstances = False
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.TextHAlignAsString = "Left"
        lblTime1.SharedProps.AppearancesSmall.Appearance = Appearance45
        lblTime1.SharedProps.Caption = "Thời gian"
        lblTime1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        cboTime1.SharedProps.AllowMultipleInstances = False
        Appearance18.TextHAlignAsString = "Left"
        cboTime1.SharedProps.AppearancesSmall.Appearance = Appearance18
        cboTime1.SharedProps.Caption = "Thời gian"
        ValueListItem1.DataValue = "itemTatCa"
        ValueListItem1.DisplayText = "Tất cả"
        ValueListItem2.DataValue = "itemHomNay"
        ValueListItem2.DisplayText = "Hôm nay"
        ValueListItem3.DataValue = "itemHomQua"
        ValueListItem3.DisplayText = "Hôm qua"
        ValueListItem4.DataValue = "itemTuanNay"
        ValueListItem4.DisplayText = "Tuần này"
        ValueListItem5.DataValue = "itemTuanTruoc"
        ValueListItem5.DisplayText = "Tuần trước"
        ValueListItem6.DataValue = "itemThangNay"
        ValueListItem6.DisplayText = "Tháng này"
        ValueListItem7.DataValue = "itemThangTruoc"
        ValueListItem7.DisplayText = "Tháng trước"
        ValueListItem8.DataValue = "itemTuyChon"
        ValueListItem8.DisplayText = "Tùy chọn..."
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        cboTime1.ValueList = ValueList1
        lblStatus1.SharedProps.AllowMultipleInstances = False
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.TextHAlignAsString = "Left"
        lblStatus1.SharedProps.AppearancesSmall.Appearance = Appearance21
        lblStatus1.SharedProps.Caption = "Trạng thái"
        lblStatus1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        cboStatus1.SharedProps.AllowMultipleInstances = False
        Appearance41.TextHAlignAsString = "Left"
        cboStatus1.SharedProps.AppearancesSmall.Appearance = Appearance41
        cboStatus1.SharedProps.Caption = "Trạng thái"
        ValueListItem9.DataValue = "itemTatCa"
        ValueListItem9.DisplayText = "Tất cả"
        ValueListItem10.DataValue = "itemDangDatHang"
        ValueListItem10.DisplayText = "Đang đặt hàng"
        ValueListItem11.DataValue = "itemDaNhanHang"
        ValueListItem11.DisplayText = "Đang nhập hàng"
        ValueListItem12.DataValue = "itemDaHuy"
        ValueListItem12.DisplayText = "Đã hủy"
        ValueList2.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12})
        cboStatus1.ValueList = ValueList2
        Appearance288.FontData.BoldAsString = "True"
        Appearance288.Image = My.Resources.Resources.view
        Appearance288.TextHAlignAsString = "Left"
        btnview1.SharedProps.AppearancesSmall.Appearance = Appearance288
        btnview1.SharedProps.Caption = "Xem (Ctrl+X)"
        btnview1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnview1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Appearance276.FontData.BoldAsString = "True"
        Appearance276.Image = My.Resources.Resources.refresh
        Appearance276.TextHAlignAsString = "Left"
        btnRefresh1.SharedProps.AppearancesSmall.Appearance = Appearance276
        btnRefresh1.SharedProps.Caption = "Refresh (F5)"
        btnRefresh1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnRefresh1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F5
        Appearance319.FontData.BoldAsString = "True"
        Appearance319.TextHAlignAsString = "Left"
        lblShowGroup.SharedProps.AppearancesSmall.Appearance = Appearance319
        lblShowGroup.SharedProps.Caption = "Hiển thị theo nhóm"
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnAdd1, btnEdit1, btnDel1, lblTime1, cboTime1, lblStatus1, cboStatus1, btnview1, btnRefresh1, lblShowGroup})
        '
        '_PanelAll_Toolbars_Dock_Area_Right
        '
        Me._PanelAll_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelAll_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(895, 28)
        Me._PanelAll_Toolbars_Dock_Area_Right.Name = "_PanelAll_Toolbars_Dock_Area_Right"
        Me._PanelAll_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 468)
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
        Me._PanelAll_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(895, 28)
        Me._PanelAll_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_PanelAll_Toolbars_Dock_Area_Bottom
        '
        Me._PanelAll_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 496)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Name = "_PanelAll_Toolbars_Dock_Area_Bottom"
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(895, 0)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'LabelStatus
        '
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.FontData.SizeInPoints = 8.0!
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.TextVAlignAsString = "Middle"
        Me.LabelStatus.Appearance = Appearance48
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Location = New System.Drawing.Point(0, 519)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(895, 30)
        Me.LabelStatus.TabIndex = 2
        Me.LabelStatus.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.SizeInPoints = 12.0!
        Appearance4.Image = My.Resources.Resources.index_add
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(895, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Đơn đặt hàng mua"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(895, 23)
        Me.Panel1.TabIndex = 3
        '
        'FrmPurchaseImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(895, 549)
        Me.Controls.Add(Me.PanelAll)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmPurchaseImport"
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
    Friend WithEvents tMnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tMnuStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuStatusDangDatHang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuStatusDaHuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorAED As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tMnuLayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorScreen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorExport As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tMnuMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMnuCopyNewPurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tMnuCopyToPhieuNhapHang As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Finish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NotFinish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Inspect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NotInspect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SendHQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SendHQ_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SendHQ_NoSendItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SendHQ_SelectedItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents T_ExportDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Exportfull As System.Windows.Forms.ToolStripMenuItem
End Class
