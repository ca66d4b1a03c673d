Partial Class FrmProduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnView")
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lbGroup")
        Dim CboGroup As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboGroup")
        Dim LabelTool7 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim cboStatus As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lbView")
        Dim cboView As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboView")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrintBarcode")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrintTemp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool6 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim cboVat As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnView")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrintBarcode")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrintTemp")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CboGrouptb As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboGroup")
        Dim ValueList3 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim LabelTool5 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lbGroup")
        Dim LabelTool8 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lbView")
        Dim cboViewtb As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboView")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Copy = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Task = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Task_UpdatePrice = New System.Windows.Forms.ToolStripMenuItem
        Me.MuaHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DatMuaHang = New System.Windows.Forms.ToolStripMenuItem
        Me.T_NhapHang = New System.Windows.Forms.ToolStripMenuItem
        Me.BánHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Baogia = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DatBanHang = New System.Windows.Forms.ToolStripMenuItem
        Me.T_XuatBan = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ChuyenKho = New System.Windows.Forms.ToolStripMenuItem
        Me.bntUploadHQ = New System.Windows.Forms.ToolStripMenuItem
        Me.bntDownloadHQ = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdateCode2 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdateInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ChangeCode = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ChangeName = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ChangePurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ChangePrice = New System.Windows.Forms.ToolStripMenuItem
        Me.CKMuaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CKBánToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ImportDisEmp = New System.Windows.Forms.ToolStripMenuItem
        Me.GhiChúMuaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GhiChúBánToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuiCáchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdateNote = New System.Windows.Forms.ToolStripMenuItem
        Me.HiệuLựcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdateGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdateImage = New System.Windows.Forms.ToolStripMenuItem
        Me.T_AddIMG = New System.Windows.Forms.ToolStripMenuItem
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GridMaterial = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.VATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctMenu.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GridMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.SizeInPoints = 12.0!
        Appearance61.Image = Global.TorbeVia.Desktop.My.Resources.Resources.package
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance61
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(910, 23)
        Me.UltraLabel1.TabIndex = 35
        Me.UltraLabel1.Text = "Hàng hóa"
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_Copy, Me.T_DEL, Me.T_View, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripMenuItem1, Me.T_Layout, Me.T_Search, Me.T_Print, Me.ToolStripMenuItem3, Me.T_Import, Me.T_Export, Me.ToolStripMenuItem2, Me.T_Task, Me.bntUploadHQ, Me.bntDownloadHQ, Me.T_UpdateCode2, Me.T_UpdateInfo})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(178, 424)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(177, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "F6"
        Me.T_Edit.Size = New System.Drawing.Size(177, 22)
        Me.T_Edit.Text = "Hiệu chỉnh"
        '
        'T_Copy
        '
        Me.T_Copy.Image = Global.TorbeVia.Desktop.My.Resources.Resources.COPY
        Me.T_Copy.Name = "T_Copy"
        Me.T_Copy.Size = New System.Drawing.Size(177, 22)
        Me.T_Copy.Text = "Copy"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = Global.TorbeVia.Desktop.My.Resources.Resources.delete1
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(177, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(177, 22)
        Me.T_View.Text = "Xem chi tiết"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(177, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(177, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = Global.TorbeVia.Desktop.My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(177, 22)
        Me.T_Layout.Text = "Điểu chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = Global.TorbeVia.Desktop.My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(177, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(177, 22)
        Me.T_Print.Text = "In ấn"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(174, 6)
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
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(174, 6)
        '
        'T_Task
        '
        Me.T_Task.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Task_UpdatePrice, Me.MuaHàngToolStripMenuItem, Me.BánHàngToolStripMenuItem, Me.T_ChuyenKho})
        Me.T_Task.ForeColor = System.Drawing.Color.Navy
        Me.T_Task.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Accounting
        Me.T_Task.Name = "T_Task"
        Me.T_Task.Size = New System.Drawing.Size(177, 22)
        Me.T_Task.Text = "Nghiệp vụ"
        '
        'T_Task_UpdatePrice
        '
        Me.T_Task_UpdatePrice.ForeColor = System.Drawing.Color.Navy
        Me.T_Task_UpdatePrice.Image = Global.TorbeVia.Desktop.My.Resources.Resources.money2
        Me.T_Task_UpdatePrice.Name = "T_Task_UpdatePrice"
        Me.T_Task_UpdatePrice.ShortcutKeyDisplayString = ""
        Me.T_Task_UpdatePrice.Size = New System.Drawing.Size(135, 22)
        Me.T_Task_UpdatePrice.Text = "Cập nhật giá"
        '
        'MuaHàngToolStripMenuItem
        '
        Me.MuaHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_DatMuaHang, Me.T_NhapHang})
        Me.MuaHàngToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.MuaHàngToolStripMenuItem.Name = "MuaHàngToolStripMenuItem"
        Me.MuaHàngToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MuaHàngToolStripMenuItem.Text = "Mua hàng"
        '
        'T_DatMuaHang
        '
        Me.T_DatMuaHang.ForeColor = System.Drawing.Color.Navy
        Me.T_DatMuaHang.Name = "T_DatMuaHang"
        Me.T_DatMuaHang.Size = New System.Drawing.Size(126, 22)
        Me.T_DatMuaHang.Text = "Đặt hàng"
        '
        'T_NhapHang
        '
        Me.T_NhapHang.ForeColor = System.Drawing.Color.Navy
        Me.T_NhapHang.Name = "T_NhapHang"
        Me.T_NhapHang.Size = New System.Drawing.Size(126, 22)
        Me.T_NhapHang.Text = "Nhập hàng"
        '
        'BánHàngToolStripMenuItem
        '
        Me.BánHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Baogia, Me.T_DatBanHang, Me.T_XuatBan})
        Me.BánHàngToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.BánHàngToolStripMenuItem.Name = "BánHàngToolStripMenuItem"
        Me.BánHàngToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.BánHàngToolStripMenuItem.Text = "Bán hàng"
        '
        'T_Baogia
        '
        Me.T_Baogia.ForeColor = System.Drawing.Color.Navy
        Me.T_Baogia.Name = "T_Baogia"
        Me.T_Baogia.Size = New System.Drawing.Size(119, 22)
        Me.T_Baogia.Text = "Báo giá"
        '
        'T_DatBanHang
        '
        Me.T_DatBanHang.ForeColor = System.Drawing.Color.Navy
        Me.T_DatBanHang.Name = "T_DatBanHang"
        Me.T_DatBanHang.Size = New System.Drawing.Size(119, 22)
        Me.T_DatBanHang.Text = "Đặt hàng"
        '
        'T_XuatBan
        '
        Me.T_XuatBan.ForeColor = System.Drawing.Color.Navy
        Me.T_XuatBan.Name = "T_XuatBan"
        Me.T_XuatBan.Size = New System.Drawing.Size(119, 22)
        Me.T_XuatBan.Text = "Xuất bán"
        '
        'T_ChuyenKho
        '
        Me.T_ChuyenKho.ForeColor = System.Drawing.Color.Navy
        Me.T_ChuyenKho.Name = "T_ChuyenKho"
        Me.T_ChuyenKho.Size = New System.Drawing.Size(135, 22)
        Me.T_ChuyenKho.Text = "Chuyển kho"
        '
        'bntUploadHQ
        '
        Me.bntUploadHQ.ForeColor = System.Drawing.Color.Navy
        Me.bntUploadHQ.Name = "bntUploadHQ"
        Me.bntUploadHQ.Size = New System.Drawing.Size(177, 22)
        Me.bntUploadHQ.Text = "Upload HQ"
        '
        'bntDownloadHQ
        '
        Me.bntDownloadHQ.ForeColor = System.Drawing.Color.Navy
        Me.bntDownloadHQ.Name = "bntDownloadHQ"
        Me.bntDownloadHQ.Size = New System.Drawing.Size(177, 22)
        Me.bntDownloadHQ.Text = "Download HQ"
        '
        'T_UpdateCode2
        '
        Me.T_UpdateCode2.Name = "T_UpdateCode2"
        Me.T_UpdateCode2.Size = New System.Drawing.Size(177, 22)
        Me.T_UpdateCode2.Text = "Cập nhật mã hàng 2"
        '
        'T_UpdateInfo
        '
        Me.T_UpdateInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_ChangeCode, Me.T_ChangeName, Me.T_ChangePurchase, Me.T_ChangePrice, Me.CKMuaToolStripMenuItem, Me.CKBánToolStripMenuItem, Me.T_ImportDisEmp, Me.GhiChúMuaToolStripMenuItem, Me.GhiChúBánToolStripMenuItem, Me.QuiCáchToolStripMenuItem, Me.T_UpdateNote, Me.HiệuLựcToolStripMenuItem, Me.VATToolStripMenuItem, Me.T_UpdateGroup, Me.T_UpdateImage, Me.T_AddIMG})
        Me.T_UpdateInfo.Image = Global.TorbeVia.Desktop.My.Resources.Resources.contract
        Me.T_UpdateInfo.Name = "T_UpdateInfo"
        Me.T_UpdateInfo.Size = New System.Drawing.Size(177, 22)
        Me.T_UpdateInfo.Text = "Cập nhật thông tin"
        '
        'T_ChangeCode
        '
        Me.T_ChangeCode.Name = "T_ChangeCode"
        Me.T_ChangeCode.Size = New System.Drawing.Size(210, 22)
        Me.T_ChangeCode.Text = "Đổi mã"
        '
        'T_ChangeName
        '
        Me.T_ChangeName.Name = "T_ChangeName"
        Me.T_ChangeName.Size = New System.Drawing.Size(210, 22)
        Me.T_ChangeName.Text = "Đổi tên"
        '
        'T_ChangePurchase
        '
        Me.T_ChangePurchase.Name = "T_ChangePurchase"
        Me.T_ChangePurchase.Size = New System.Drawing.Size(210, 22)
        Me.T_ChangePurchase.Text = "Cập nhật giá mua"
        '
        'T_ChangePrice
        '
        Me.T_ChangePrice.Name = "T_ChangePrice"
        Me.T_ChangePrice.Size = New System.Drawing.Size(210, 22)
        Me.T_ChangePrice.Text = "Cập nhật giá bán"
        '
        'CKMuaToolStripMenuItem
        '
        Me.CKMuaToolStripMenuItem.Name = "CKMuaToolStripMenuItem"
        Me.CKMuaToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CKMuaToolStripMenuItem.Text = "CK mua"
        '
        'CKBánToolStripMenuItem
        '
        Me.CKBánToolStripMenuItem.Name = "CKBánToolStripMenuItem"
        Me.CKBánToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CKBánToolStripMenuItem.Text = "CK bán"
        '
        'T_ImportDisEmp
        '
        Me.T_ImportDisEmp.Name = "T_ImportDisEmp"
        Me.T_ImportDisEmp.Size = New System.Drawing.Size(210, 22)
        Me.T_ImportDisEmp.Text = "CK nhân viên"
        '
        'GhiChúMuaToolStripMenuItem
        '
        Me.GhiChúMuaToolStripMenuItem.Name = "GhiChúMuaToolStripMenuItem"
        Me.GhiChúMuaToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.GhiChúMuaToolStripMenuItem.Text = "Ghi chú mua"
        '
        'GhiChúBánToolStripMenuItem
        '
        Me.GhiChúBánToolStripMenuItem.Name = "GhiChúBánToolStripMenuItem"
        Me.GhiChúBánToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.GhiChúBánToolStripMenuItem.Text = "Ghi chú bán"
        '
        'QuiCáchToolStripMenuItem
        '
        Me.QuiCáchToolStripMenuItem.Name = "QuiCáchToolStripMenuItem"
        Me.QuiCáchToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.QuiCáchToolStripMenuItem.Text = "Qui cách"
        '
        'T_UpdateNote
        '
        Me.T_UpdateNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.T_UpdateNote.Name = "T_UpdateNote"
        Me.T_UpdateNote.Size = New System.Drawing.Size(210, 22)
        Me.T_UpdateNote.Text = "Ghi chú"
        '
        'HiệuLựcToolStripMenuItem
        '
        Me.HiệuLựcToolStripMenuItem.Name = "HiệuLựcToolStripMenuItem"
        Me.HiệuLựcToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.HiệuLựcToolStripMenuItem.Text = "Hiệu lực"
        '
        'T_UpdateGroup
        '
        Me.T_UpdateGroup.Name = "T_UpdateGroup"
        Me.T_UpdateGroup.Size = New System.Drawing.Size(210, 22)
        Me.T_UpdateGroup.Text = "Nhóm hàng"
        '
        'T_UpdateImage
        '
        Me.T_UpdateImage.Name = "T_UpdateImage"
        Me.T_UpdateImage.Size = New System.Drawing.Size(210, 22)
        Me.T_UpdateImage.Text = "Cập nhật hình ảnh hàng loạt"
        '
        'T_AddIMG
        '
        Me.T_AddIMG.Name = "T_AddIMG"
        Me.T_AddIMG.Size = New System.Drawing.Size(210, 22)
        Me.T_AddIMG.Text = "Thêm hình ảnh"
        '
        'Grid
        '
        Appearance19.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance19
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance18
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.RoyalBlue
        Appearance3.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance3
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance5
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance25.BackColor = System.Drawing.Color.AliceBlue
        Appearance25.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance8.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.AliceBlue
        Appearance9.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 28)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(910, 261)
        Me.Grid.TabIndex = 39
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(910, 23)
        Me.Panel1.TabIndex = 40
        '
        'LabelBottom
        '
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.FontData.SizeInPoints = 8.0!
        Appearance73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance73.TextHAlignAsString = "Left"
        Appearance73.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance73
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 557)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(910, 30)
        Me.LabelBottom.TabIndex = 41
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Grid)
        Me.Panel2.Controls.Add(Me.GridMaterial)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(910, 534)
        Me.Panel2.TabIndex = 42
        '
        'GridMaterial
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.GridMaterial.DisplayLayout.Appearance = Appearance1
        Me.GridMaterial.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance13
        Me.GridMaterial.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridMaterial.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridMaterial.DisplayLayout.GroupByBox.Hidden = True
        Me.GridMaterial.DisplayLayout.InterBandSpacing = 10
        Me.GridMaterial.DisplayLayout.MaxColScrollRegions = 1
        Me.GridMaterial.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridMaterial.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.RoyalBlue
        Appearance7.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.GridMaterial.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.GridMaterial.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridMaterial.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridMaterial.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.GridMaterial.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Me.GridMaterial.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridMaterial.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridMaterial.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridMaterial.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridMaterial.DisplayLayout.Override.FilterRowAppearance = Appearance14
        Me.GridMaterial.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance22.BackColor = System.Drawing.Color.AliceBlue
        Appearance22.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridMaterial.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.GridMaterial.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance16.BackColor = System.Drawing.Color.AliceBlue
        Me.GridMaterial.DisplayLayout.Override.RowAlternateAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.AliceBlue
        Appearance17.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridMaterial.DisplayLayout.Override.RowSelectorAppearance = Appearance17
        Me.GridMaterial.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridMaterial.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridMaterial.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ForeColor = System.Drawing.Color.Black
        Me.GridMaterial.DisplayLayout.Override.SelectedRowAppearance = Appearance20
        Me.GridMaterial.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridMaterial.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridMaterial.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridMaterial.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridMaterial.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridMaterial.Location = New System.Drawing.Point(0, 289)
        Me.GridMaterial.Name = "GridMaterial"
        Me.GridMaterial.Size = New System.Drawing.Size(910, 245)
        Me.GridMaterial.TabIndex = 44
        Me.GridMaterial.Visible = False
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 506)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.Blue
        Me.tbManager.Appearance = Appearance21
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel2
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        LabelTool4.InstanceProps.IsFirstInGroup = True
        LabelTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool2, LabelTool4, CboGroup, LabelTool7, cboStatus, LabelTool2, cboView, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance26.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        ButtonTool1.SharedProps.AppearancesLarge.Appearance = Appearance26
        Appearance32.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        Appearance32.TextHAlignAsString = "Left"
        ButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance32
        ButtonTool1.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        ButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance33.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Appearance33.TextHAlignAsString = "Left"
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance33
        ButtonTool5.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance31.Image = Global.TorbeVia.Desktop.My.Resources.Resources.delete1
        Appearance31.TextHAlignAsString = "Left"
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance31
        ButtonTool6.SharedProps.Caption = "Xóa (Del)"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool6.SharedProps.Caption = "Trạng thái"
        LabelTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        Appearance34.FontData.BoldAsString = "False"
        cboVat.SharedProps.AppearancesSmall.Appearance = Appearance34
        cboVat.SharedProps.Caption = "Trạng thái"
        ValueListItem2.DataValue = "ValueListItem0"
        ValueListItem2.DisplayText = "Tất cả"
        ValueListItem4.DataValue = "ValueListItem1"
        ValueListItem4.DisplayText = "Có hiệu lực"
        ValueListItem5.DataValue = "ValueListItem2"
        ValueListItem5.DisplayText = "Không có hiệu lực"
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem2, ValueListItem4, ValueListItem5})
        cboVat.ValueList = ValueList1
        Appearance44.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Appearance44.TextHAlignAsString = "Left"
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance44
        ButtonTool7.SharedProps.Caption = "Xem (Ctrl+X)"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance57.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Barcode_32x32
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance57
        ButtonTool11.SharedProps.Caption = "In mã vạch"
        ButtonTool11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance82.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Barcode_32x32
        ButtonTool12.SharedProps.AppearancesLarge.Appearance = Appearance82
        Appearance83.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Barcode_32x32
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance83
        ButtonTool12.SharedProps.Caption = "In tem phụ"
        ButtonTool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        CboGrouptb.SharedProps.Caption = "Nhóm hàng"
        CboGrouptb.ValueList = ValueList3
        LabelTool5.SharedProps.Caption = "Nhóm hàng"
        LabelTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        LabelTool8.SharedProps.Caption = "Hiển thị"
        LabelTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        cboViewtb.SharedProps.Caption = "Hiển thị"
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Danh sách "
        ValueListItem3.DataValue = "ValueListItem1"
        ValueListItem3.DisplayText = "Danh sách có số lượng tồn"
        ValueList2.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem3})
        cboViewtb.ValueList = ValueList2
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool5, ButtonTool6, LabelTool6, cboVat, ButtonTool7, ButtonTool11, ButtonTool12, CboGrouptb, LabelTool5, LabelTool8, cboViewtb})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(910, 28)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 506)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(910, 28)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 534)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(910, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'VATToolStripMenuItem
        '
        Me.VATToolStripMenuItem.Name = "VATToolStripMenuItem"
        Me.VATToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.VATToolStripMenuItem.Text = "VAT"
        '
        'FrmProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(910, 587)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabelBottom)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.ctMenu.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.GridMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
