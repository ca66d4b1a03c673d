Partial Class FrmObject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim btnAdd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim btnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim btnDel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim btnView As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnView")
        Dim cboGroup As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboGroup")
        Dim lblStatus As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim cboStatus As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim btnAdd1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnEdit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnDel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblStatus1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblStatus")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim cboStatus1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboStatus")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim btnView1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnView")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim cboGroup1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboGroup")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_ViewEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.KháchHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NhàCungCấpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_SentSMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SendEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Nghiepvu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPurchaseImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrderreturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOutcome = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportreturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIncome = New System.Windows.Forms.ToolStripMenuItem()
        Me.bntSendHQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendHQAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendHQNoneSend = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendHQSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.bntDownloadHQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Dinhtuyen = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ResetPwd = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_UpdateNameEng = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_UpdatePriceLevel = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ImportPriceLevel = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ImportAddress = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnMultiObject = New Infragistics.Win.Misc.UltraButton()
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.T_UpdateInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ImportCompany = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ImportCCCD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctMenu.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.FontData.SizeInPoints = 12.0!
        Appearance59.Image = Global.TorbeVia.Desktop.My.Resources.Resources.user2
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance59
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(861, 23)
        Me.UltraLabel1.TabIndex = 35
        Me.UltraLabel1.Text = "Khách hàng - Nhà cung cấp"
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_ViewEdit, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripMenuItem1, Me.T_Layout, Me.T_Search, Me.T_Print, Me.ToolStripMenuItem2, Me.T_Import, Me.T_Export, Me.ToolStripMenuItem3, Me.T_SentSMS, Me.T_SendEmail, Me.T_Nghiepvu, Me.bntSendHQ, Me.bntDownloadHQ, Me.T_UpdateInfo})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(206, 534)
        '
        'T_ViewEdit
        '
        Me.T_ViewEdit.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewEdit.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_ViewEdit.Name = "T_ViewEdit"
        Me.T_ViewEdit.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_ViewEdit.Size = New System.Drawing.Size(205, 22)
        Me.T_ViewEdit.Text = "Xem/Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(205, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(205, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(202, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(205, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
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
        Me.T_Layout.Image = Global.TorbeVia.Desktop.My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(205, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = Global.TorbeVia.Desktop.My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(205, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Print
        '
        Me.T_Print.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KháchHàngToolStripMenuItem, Me.NhàCungCấpToolStripMenuItem})
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(205, 22)
        Me.T_Print.Text = "In ấn"
        '
        'KháchHàngToolStripMenuItem
        '
        Me.KháchHàngToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.KháchHàngToolStripMenuItem.Name = "KháchHàngToolStripMenuItem"
        Me.KháchHàngToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.KháchHàngToolStripMenuItem.Text = "Khách Hàng"
        '
        'NhàCungCấpToolStripMenuItem
        '
        Me.NhàCungCấpToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.NhàCungCấpToolStripMenuItem.Name = "NhàCungCấpToolStripMenuItem"
        Me.NhàCungCấpToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.NhàCungCấpToolStripMenuItem.Text = "Nhà cung cấp"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(202, 6)
        '
        'T_Import
        '
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = Global.TorbeVia.Desktop.My.Resources.Resources.import3
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = "Ctrl+I"
        Me.T_Import.Size = New System.Drawing.Size(205, 22)
        Me.T_Import.Text = "Nhập từ Excel"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(205, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(202, 6)
        '
        'T_SentSMS
        '
        Me.T_SentSMS.ForeColor = System.Drawing.Color.Navy
        Me.T_SentSMS.Image = Global.TorbeVia.Desktop.My.Resources.Resources._1SMS
        Me.T_SentSMS.Name = "T_SentSMS"
        Me.T_SentSMS.Size = New System.Drawing.Size(205, 22)
        Me.T_SentSMS.Text = "Nhắn tin SMS"
        '
        'T_SendEmail
        '
        Me.T_SendEmail.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Email
        Me.T_SendEmail.Name = "T_SendEmail"
        Me.T_SendEmail.Size = New System.Drawing.Size(205, 22)
        Me.T_SendEmail.Text = "Gởi Email"
        '
        'T_Nghiepvu
        '
        Me.T_Nghiepvu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPurchaseImport, Me.mnuImport, Me.mnuOrderreturn, Me.mnuOutcome, Me.ToolStripMenuItem4, Me.mnuQuote, Me.mnuPurchaseOrder, Me.mnuOrder, Me.mnuImportreturn, Me.mnuIncome})
        Me.T_Nghiepvu.ForeColor = System.Drawing.Color.Navy
        Me.T_Nghiepvu.Name = "T_Nghiepvu"
        Me.T_Nghiepvu.Size = New System.Drawing.Size(205, 22)
        Me.T_Nghiepvu.Text = "Nghiệp vụ"
        '
        'mnuPurchaseImport
        '
        Me.mnuPurchaseImport.ForeColor = System.Drawing.Color.Navy
        Me.mnuPurchaseImport.Name = "mnuPurchaseImport"
        Me.mnuPurchaseImport.Size = New System.Drawing.Size(156, 22)
        Me.mnuPurchaseImport.Text = "Đặt hàng nhập"
        '
        'mnuImport
        '
        Me.mnuImport.ForeColor = System.Drawing.Color.Navy
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(156, 22)
        Me.mnuImport.Text = "Nhập hàng mua"
        '
        'mnuOrderreturn
        '
        Me.mnuOrderreturn.ForeColor = System.Drawing.Color.Navy
        Me.mnuOrderreturn.Name = "mnuOrderreturn"
        Me.mnuOrderreturn.Size = New System.Drawing.Size(156, 22)
        Me.mnuOrderreturn.Text = "Xuất hàng trả lại"
        '
        'mnuOutcome
        '
        Me.mnuOutcome.ForeColor = System.Drawing.Color.Navy
        Me.mnuOutcome.Name = "mnuOutcome"
        Me.mnuOutcome.Size = New System.Drawing.Size(156, 22)
        Me.mnuOutcome.Text = "Chi tiền công nợ"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(153, 6)
        '
        'mnuQuote
        '
        Me.mnuQuote.ForeColor = System.Drawing.Color.Navy
        Me.mnuQuote.Name = "mnuQuote"
        Me.mnuQuote.Size = New System.Drawing.Size(156, 22)
        Me.mnuQuote.Text = "Báo giá"
        '
        'mnuPurchaseOrder
        '
        Me.mnuPurchaseOrder.ForeColor = System.Drawing.Color.Navy
        Me.mnuPurchaseOrder.Name = "mnuPurchaseOrder"
        Me.mnuPurchaseOrder.Size = New System.Drawing.Size(156, 22)
        Me.mnuPurchaseOrder.Text = "Đặt hàng xuất"
        '
        'mnuOrder
        '
        Me.mnuOrder.ForeColor = System.Drawing.Color.Navy
        Me.mnuOrder.Name = "mnuOrder"
        Me.mnuOrder.Size = New System.Drawing.Size(156, 22)
        Me.mnuOrder.Text = "Xuất hàng bán"
        '
        'mnuImportreturn
        '
        Me.mnuImportreturn.ForeColor = System.Drawing.Color.Navy
        Me.mnuImportreturn.Name = "mnuImportreturn"
        Me.mnuImportreturn.Size = New System.Drawing.Size(156, 22)
        Me.mnuImportreturn.Text = "Nhập hàng trả lại"
        '
        'mnuIncome
        '
        Me.mnuIncome.ForeColor = System.Drawing.Color.Navy
        Me.mnuIncome.Name = "mnuIncome"
        Me.mnuIncome.Size = New System.Drawing.Size(156, 22)
        Me.mnuIncome.Text = "Thu tiền công nợ"
        '
        'bntSendHQ
        '
        Me.bntSendHQ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendHQAll, Me.SendHQNoneSend, Me.SendHQSelect})
        Me.bntSendHQ.ForeColor = System.Drawing.Color.Navy
        Me.bntSendHQ.Name = "bntSendHQ"
        Me.bntSendHQ.Size = New System.Drawing.Size(205, 22)
        Me.bntSendHQ.Text = "Gửi dữ liệu HQ"
        '
        'SendHQAll
        '
        Me.SendHQAll.ForeColor = System.Drawing.Color.Navy
        Me.SendHQAll.Name = "SendHQAll"
        Me.SendHQAll.Size = New System.Drawing.Size(213, 22)
        Me.SendHQAll.Text = "Gửi tất cả"
        '
        'SendHQNoneSend
        '
        Me.SendHQNoneSend.ForeColor = System.Drawing.Color.Navy
        Me.SendHQNoneSend.Name = "SendHQNoneSend"
        Me.SendHQNoneSend.Size = New System.Drawing.Size(213, 22)
        Me.SendHQNoneSend.Text = "Các đối tượng chưa được gửi"
        '
        'SendHQSelect
        '
        Me.SendHQSelect.ForeColor = System.Drawing.Color.Navy
        Me.SendHQSelect.Name = "SendHQSelect"
        Me.SendHQSelect.Size = New System.Drawing.Size(213, 22)
        Me.SendHQSelect.Text = "Các đối tượng đang chọn"
        '
        'bntDownloadHQ
        '
        Me.bntDownloadHQ.ForeColor = System.Drawing.Color.Navy
        Me.bntDownloadHQ.Name = "bntDownloadHQ"
        Me.bntDownloadHQ.Size = New System.Drawing.Size(205, 22)
        Me.bntDownloadHQ.Text = "Download HQ"
        '
        'T_Dinhtuyen
        '
        Me.T_Dinhtuyen.Image = Global.TorbeVia.Desktop.My.Resources.Resources.add_user
        Me.T_Dinhtuyen.Name = "T_Dinhtuyen"
        Me.T_Dinhtuyen.Size = New System.Drawing.Size(205, 22)
        Me.T_Dinhtuyen.Text = "Chọn tuyến"
        '
        'T_ResetPwd
        '
        Me.T_ResetPwd.Image = Global.TorbeVia.Desktop.My.Resources.Resources.CapNhapGiaHH
        Me.T_ResetPwd.Name = "T_ResetPwd"
        Me.T_ResetPwd.Size = New System.Drawing.Size(205, 22)
        Me.T_ResetPwd.Text = "Reset Pwd"
        '
        'T_UpdateNameEng
        '
        Me.T_UpdateNameEng.Name = "T_UpdateNameEng"
        Me.T_UpdateNameEng.Size = New System.Drawing.Size(205, 22)
        Me.T_UpdateNameEng.Text = "Cập nhật lại tên không dấu"
        Me.T_UpdateNameEng.Visible = False
        '
        'T_UpdatePriceLevel
        '
        Me.T_UpdatePriceLevel.Name = "T_UpdatePriceLevel"
        Me.T_UpdatePriceLevel.Size = New System.Drawing.Size(205, 22)
        Me.T_UpdatePriceLevel.Text = "Cập nhật mức giá"
        '
        'T_ImportPriceLevel
        '
        Me.T_ImportPriceLevel.Name = "T_ImportPriceLevel"
        Me.T_ImportPriceLevel.Size = New System.Drawing.Size(205, 22)
        Me.T_ImportPriceLevel.Text = "Import mức giá"
        '
        'T_ImportAddress
        '
        Me.T_ImportAddress.Name = "T_ImportAddress"
        Me.T_ImportAddress.Size = New System.Drawing.Size(205, 22)
        Me.T_ImportAddress.Text = "Cập nhật địa chỉ, nhân viên"
        '
        'Grid
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance9
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance41
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance72
        Appearance32.BackColor = System.Drawing.Color.RoyalBlue
        Appearance32.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance19
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance36.BackColor = System.Drawing.Color.AliceBlue
        Appearance36.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance33.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance33
        Appearance42.BackColor = System.Drawing.Color.AliceBlue
        Appearance42.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance42
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance43
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 28)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(861, 426)
        Me.Grid.TabIndex = 38
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnMultiObject)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(861, 23)
        Me.Panel1.TabIndex = 39
        '
        'btnMultiObject
        '
        Me.btnMultiObject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance37.BackColor2 = System.Drawing.Color.White
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance37.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.Red
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextVAlignAsString = "Middle"
        Me.btnMultiObject.Appearance = Appearance37
        Me.btnMultiObject.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnMultiObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance22.BackColor = System.Drawing.Color.Yellow
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnMultiObject.HotTrackAppearance = Appearance22
        Me.btnMultiObject.Location = New System.Drawing.Point(574, 1)
        Me.btnMultiObject.Name = "btnMultiObject"
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnMultiObject.PressedAppearance = Appearance16
        Me.btnMultiObject.Size = New System.Drawing.Size(99, 23)
        Me.btnMultiObject.TabIndex = 47
        Me.btnMultiObject.Text = "Chọn"
        Me.btnMultiObject.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMultiObject.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnMultiObject.Visible = False
        '
        'LabelBottom
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 8.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance1
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 477)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(861, 30)
        Me.LabelBottom.TabIndex = 41
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Grid)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(861, 454)
        Me.Panel2.TabIndex = 42
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 426)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.Blue
        Me.tbManager.Appearance = Appearance52
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel2
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        cboGroup.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnAdd, btnEdit, btnDel, btnView, cboGroup, lblStatus, cboStatus})
        UltraToolbar2.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance38.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        Appearance38.TextHAlignAsString = "Left"
        btnAdd1.SharedProps.AppearancesSmall.Appearance = Appearance38
        btnAdd1.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        btnAdd1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance39.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit1
        Appearance39.TextHAlignAsString = "Left"
        btnEdit1.SharedProps.AppearancesSmall.Appearance = Appearance39
        btnEdit1.SharedProps.Caption = "Hiệu chỉnh (F6)"
        btnEdit1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance40.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        Appearance40.TextHAlignAsString = "Left"
        btnDel1.SharedProps.AppearancesSmall.Appearance = Appearance40
        btnDel1.SharedProps.Caption = "Xóa (Del)"
        btnDel1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance71.FontData.BoldAsString = "True"
        lblStatus1.SharedProps.AppearancesSmall.Appearance = Appearance71
        lblStatus1.SharedProps.Caption = "Trạng thái"
        lblStatus1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance104.FontData.BoldAsString = "False"
        cboStatus1.SharedProps.AppearancesSmall.Appearance = Appearance104
        cboStatus1.SharedProps.Caption = "Trạng thái"
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Tất cả"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Có hiệu lực"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "Không có hiệu lực"
        ValueListItem4.DataValue = "ValueListItem3"
        ValueListItem4.DisplayText = "Sinh nhật trong tuần"
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        cboStatus1.ValueList = ValueList1
        Appearance31.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Appearance31.TextHAlignAsString = "Left"
        btnView1.SharedProps.AppearancesSmall.Appearance = Appearance31
        btnView1.SharedProps.Caption = "Xem (Ctrl+X)"
        btnView1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        cboGroup1.SharedProps.Caption = "Nhóm khách hàng"
        cboGroup1.ValueList = ValueList2
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnAdd1, btnEdit1, btnDel1, lblStatus1, cboStatus1, btnView1, cboGroup1})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(861, 28)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 426)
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
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(861, 28)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 454)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(861, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'T_UpdateInfo
        '
        Me.T_UpdateInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_ImportCompany, Me.T_ImportCCCD, Me.T_Dinhtuyen, Me.T_ResetPwd, Me.T_UpdateNameEng, Me.T_UpdatePriceLevel, Me.T_ImportPriceLevel, Me.T_ImportAddress})
        Me.T_UpdateInfo.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Me.T_UpdateInfo.Name = "T_UpdateInfo"
        Me.T_UpdateInfo.Size = New System.Drawing.Size(205, 22)
        Me.T_UpdateInfo.Text = "Cập nhật thông tin"
        '
        'T_ImportCompany
        '
        Me.T_ImportCompany.Name = "T_ImportCompany"
        Me.T_ImportCompany.Size = New System.Drawing.Size(166, 22)
        Me.T_ImportCompany.Text = "Tên đơn vị"
        '
        'T_ImportCCCD
        '
        Me.T_ImportCCCD.Name = "T_ImportCCCD"
        Me.T_ImportCCCD.Size = New System.Drawing.Size(166, 22)
        Me.T_ImportCCCD.Text = "Căn cước công dân"
        '
        'FrmObject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(861, 507)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabelBottom)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmObject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.ctMenu.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
