<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmContact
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmContact))
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.HiểnThịToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TấtCảToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CóHiệuLựcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KhôngHiệuLựcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NghiệpVụToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuChangePrice = New System.Windows.Forms.ToolStripMenuItem
        Me.NhậpHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuImportConsign = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuImportReturn = New System.Windows.Forms.ToolStripMenuItem
        Me.XuấtHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuOrderConsign = New System.Windows.Forms.ToolStripMenuItem
        Me.MneorderReturn = New System.Windows.Forms.ToolStripMenuItem
        Me.KhoHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCK = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuNhapDC = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuXuatDC = New System.Windows.Forms.ToolStripMenuItem
        Me.ĐặtHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnubaogia = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDathangNCC = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDathang = New System.Windows.Forms.ToolStripMenuItem
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.GridObject = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.Image = My.Resources.Resources.Task_New
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(744, 23)
        Me.UltraLabel1.TabIndex = 35
        Me.UltraLabel1.Text = "Người liên hệ"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripMenuItem1, Me.T_Layout, Me.T_Search, Me.ToolStripMenuItem2, Me.T_Import, Me.T_Export, Me.ToolStripMenuItem3, Me.HiểnThịToolStripMenuItem, Me.NghiệpVụToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 270)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(177, 22)
        Me.T_Add.Text = "Thêm mới"
        Me.T_Add.Visible = False
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = My.Resources.Resources.edit1
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "F6"
        Me.T_Edit.Size = New System.Drawing.Size(177, 22)
        Me.T_Edit.Text = "Hiệu chỉnh"
        Me.T_Edit.Visible = False
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.delete1
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(177, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(177, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(177, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        Me.T_SelectAll.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(177, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(177, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(174, 6)
        '
        'T_Import
        '
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = My.Resources.Resources.import3
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = "Ctrl+I"
        Me.T_Import.Size = New System.Drawing.Size(177, 22)
        Me.T_Import.Text = "Nhập từ Excel"
        Me.T_Import.Visible = False
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = CType(resources.GetObject("T_Export.Image"), System.Drawing.Image)
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(177, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(174, 6)
        Me.ToolStripMenuItem3.Visible = False
        '
        'HiểnThịToolStripMenuItem
        '
        Me.HiểnThịToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TấtCảToolStripMenuItem, Me.CóHiệuLựcToolStripMenuItem, Me.KhôngHiệuLựcToolStripMenuItem})
        Me.HiểnThịToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.HiểnThịToolStripMenuItem.Name = "HiểnThịToolStripMenuItem"
        Me.HiểnThịToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.HiểnThịToolStripMenuItem.Text = "Hiển thị"
        Me.HiểnThịToolStripMenuItem.Visible = False
        '
        'TấtCảToolStripMenuItem
        '
        Me.TấtCảToolStripMenuItem.Name = "TấtCảToolStripMenuItem"
        Me.TấtCảToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.TấtCảToolStripMenuItem.Text = "Tất cả"
        '
        'CóHiệuLựcToolStripMenuItem
        '
        Me.CóHiệuLựcToolStripMenuItem.Name = "CóHiệuLựcToolStripMenuItem"
        Me.CóHiệuLựcToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.CóHiệuLựcToolStripMenuItem.Text = "Có hiệu lực"
        '
        'KhôngHiệuLựcToolStripMenuItem
        '
        Me.KhôngHiệuLựcToolStripMenuItem.Name = "KhôngHiệuLựcToolStripMenuItem"
        Me.KhôngHiệuLựcToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.KhôngHiệuLựcToolStripMenuItem.Text = "Không hiệu lực"
        '
        'NghiệpVụToolStripMenuItem
        '
        Me.NghiệpVụToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuChangePrice, Me.NhậpHàngToolStripMenuItem, Me.XuấtHàngToolStripMenuItem, Me.KhoHàngToolStripMenuItem, Me.ĐặtHàngToolStripMenuItem})
        Me.NghiệpVụToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.NghiệpVụToolStripMenuItem.Name = "NghiệpVụToolStripMenuItem"
        Me.NghiệpVụToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.NghiệpVụToolStripMenuItem.Text = "Nghiệp vụ"
        Me.NghiệpVụToolStripMenuItem.Visible = False
        '
        'MnuChangePrice
        '
        Me.MnuChangePrice.Name = "MnuChangePrice"
        Me.MnuChangePrice.ShortcutKeyDisplayString = ""
        Me.MnuChangePrice.Size = New System.Drawing.Size(202, 22)
        Me.MnuChangePrice.Text = "Cập nhật giá"
        '
        'NhậpHàngToolStripMenuItem
        '
        Me.NhậpHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuImport, Me.MnuImportConsign, Me.MnuImportReturn})
        Me.NhậpHàngToolStripMenuItem.Name = "NhậpHàngToolStripMenuItem"
        Me.NhậpHàngToolStripMenuItem.ShortcutKeyDisplayString = "ImportProduct"
        Me.NhậpHàngToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.NhậpHàngToolStripMenuItem.Text = "Nhập hàng"
        '
        'mnuImport
        '
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(157, 22)
        Me.mnuImport.Text = "Nhập mua hàng"
        '
        'MnuImportConsign
        '
        Me.MnuImportConsign.Name = "MnuImportConsign"
        Me.MnuImportConsign.Size = New System.Drawing.Size(157, 22)
        Me.MnuImportConsign.Text = "Nhập hàng ký gởi"
        '
        'MnuImportReturn
        '
        Me.MnuImportReturn.Name = "MnuImportReturn"
        Me.MnuImportReturn.Size = New System.Drawing.Size(157, 22)
        Me.MnuImportReturn.Text = "Nhập hàng trả"
        '
        'XuấtHàngToolStripMenuItem
        '
        Me.XuấtHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOrder, Me.MnuOrderConsign, Me.MneorderReturn})
        Me.XuấtHàngToolStripMenuItem.Name = "XuấtHàngToolStripMenuItem"
        Me.XuấtHàngToolStripMenuItem.ShortcutKeyDisplayString = "OrderProduct"
        Me.XuấtHàngToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.XuấtHàngToolStripMenuItem.Text = "Xuất hàng"
        '
        'mnuOrder
        '
        Me.mnuOrder.Name = "mnuOrder"
        Me.mnuOrder.Size = New System.Drawing.Size(144, 22)
        Me.mnuOrder.Text = "Xuất bán hàng"
        '
        'MnuOrderConsign
        '
        Me.MnuOrderConsign.Name = "MnuOrderConsign"
        Me.MnuOrderConsign.Size = New System.Drawing.Size(144, 22)
        Me.MnuOrderConsign.Text = "Xuất ký gởi"
        '
        'MneorderReturn
        '
        Me.MneorderReturn.Name = "MneorderReturn"
        Me.MneorderReturn.Size = New System.Drawing.Size(144, 22)
        Me.MneorderReturn.Text = "Xuất trả hàng"
        '
        'KhoHàngToolStripMenuItem
        '
        Me.KhoHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCK, Me.MnuNhapDC, Me.MnuXuatDC})
        Me.KhoHàngToolStripMenuItem.Name = "KhoHàngToolStripMenuItem"
        Me.KhoHàngToolStripMenuItem.ShortcutKeyDisplayString = "StoreProduct"
        Me.KhoHàngToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.KhoHàngToolStripMenuItem.Text = "Kho hàng"
        '
        'mnuCK
        '
        Me.mnuCK.Name = "mnuCK"
        Me.mnuCK.Size = New System.Drawing.Size(150, 22)
        Me.mnuCK.Text = "Chuyển kho"
        '
        'MnuNhapDC
        '
        Me.MnuNhapDC.Name = "MnuNhapDC"
        Me.MnuNhapDC.Size = New System.Drawing.Size(150, 22)
        Me.MnuNhapDC.Text = "Nhập điều chỉnh"
        '
        'MnuXuatDC
        '
        Me.MnuXuatDC.Name = "MnuXuatDC"
        Me.MnuXuatDC.Size = New System.Drawing.Size(150, 22)
        Me.MnuXuatDC.Text = "Xuất điều chỉnh"
        '
        'ĐặtHàngToolStripMenuItem
        '
        Me.ĐặtHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnubaogia, Me.mnuDathangNCC, Me.mnuDathang})
        Me.ĐặtHàngToolStripMenuItem.Name = "ĐặtHàngToolStripMenuItem"
        Me.ĐặtHàngToolStripMenuItem.ShortcutKeyDisplayString = "BookProduct"
        Me.ĐặtHàngToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ĐặtHàngToolStripMenuItem.Text = "Đặt hàng"
        '
        'mnubaogia
        '
        Me.mnubaogia.Name = "mnubaogia"
        Me.mnubaogia.Size = New System.Drawing.Size(186, 22)
        Me.mnubaogia.Text = "Báo giá"
        '
        'mnuDathangNCC
        '
        Me.mnuDathangNCC.Name = "mnuDathangNCC"
        Me.mnuDathangNCC.Size = New System.Drawing.Size(186, 22)
        Me.mnuDathangNCC.Text = "Đặt hàng nhà cung cấp"
        '
        'mnuDathang
        '
        Me.mnuDathang.Name = "mnuDathang"
        Me.mnuDathang.Size = New System.Drawing.Size(186, 22)
        Me.mnuDathang.Text = "Khách đặt hàng"
        '
        'Grid
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance2
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance21
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance11.BackColor = System.Drawing.Color.RoyalBlue
        Appearance11.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.CellRowEdge
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance15
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance13.BackColor = System.Drawing.Color.AliceBlue
        Appearance13.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance14.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance14
        Appearance24.BackColor = System.Drawing.Color.AliceBlue
        Appearance24.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance24
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 26)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(744, 155)
        Me.Grid.TabIndex = 38
        Me.Grid.Text = "TorbeVia.net"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(744, 23)
        Me.Panel1.TabIndex = 39
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Grid)
        Me.Panel2.Controls.Add(Me.CollapsibleSplitter1)
        Me.Panel2.Controls.Add(Me.GridObject)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(744, 368)
        Me.Panel2.TabIndex = 40
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.GridObject
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(0, 181)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 49
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Explorer_Classic
        '
        'GridObject
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Appearance = Appearance3
        Me.GridObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance4
        Me.GridObject.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridObject.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridObject.DisplayLayout.GroupByBox.Hidden = True
        Me.GridObject.DisplayLayout.InterBandSpacing = 10
        Me.GridObject.DisplayLayout.MaxColScrollRegions = 1
        Me.GridObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridObject.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance9.BackColor = System.Drawing.Color.RoyalBlue
        Appearance9.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.GridObject.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridObject.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridObject.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Me.GridObject.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Me.GridObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridObject.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.CellRowEdge
        Me.GridObject.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridObject.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridObject.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridObject.DisplayLayout.Override.FilterRowAppearance = Appearance27
        Me.GridObject.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.TextHAlignAsString = "Left"
        Appearance26.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridObject.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.GridObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance29.BackColor = System.Drawing.Color.AliceBlue
        Me.GridObject.DisplayLayout.Override.RowAlternateAppearance = Appearance29
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridObject.DisplayLayout.Override.RowSelectorAppearance = Appearance16
        Me.GridObject.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridObject.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridObject.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.GridObject.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.GridObject.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridObject.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.GridObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridObject.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridObject.Location = New System.Drawing.Point(0, 189)
        Me.GridObject.Name = "GridObject"
        Me.GridObject.Size = New System.Drawing.Size(744, 179)
        Me.GridObject.TabIndex = 43
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 342)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.Blue
        Me.tbManager.Appearance = Appearance8
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel2
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool17, ButtonTool28})
        UltraToolbar1.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance7.Image = My.Resources.Resources.document_new
        Appearance7.TextHAlignAsString = "Left"
        ButtonTool29.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool29.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        ButtonTool29.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance5.Image = My.Resources.Resources.edit1
        Appearance5.TextHAlignAsString = "Left"
        ButtonTool30.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool30.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool30.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance6.Image = My.Resources.Resources.exit_child
        Appearance6.TextHAlignAsString = "Left"
        ButtonTool31.SharedProps.AppearancesSmall.Appearance = Appearance6
        ButtonTool31.SharedProps.Caption = "Xóa (Del)"
        ButtonTool31.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool29, ButtonTool30, ButtonTool31})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(744, 26)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 342)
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
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(744, 26)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Blue
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 368)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(744, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'LabelBottom
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.SizeInPoints = 8.0!
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance17
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 391)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(744, 30)
        Me.LabelBottom.TabIndex = 41
        '
        'FrmContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(744, 421)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabelBottom)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmContact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiểnThịToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TấtCảToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CóHiệuLựcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KhôngHiệuLựcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NghiệpVụToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuChangePrice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NhậpHàngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XuấtHàngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuImportConsign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuImportReturn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOrderConsign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MneorderReturn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KhoHàngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuNhapDC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuXuatDC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ĐặtHàngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnubaogia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDathangNCC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDathang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridObject As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
End Class
