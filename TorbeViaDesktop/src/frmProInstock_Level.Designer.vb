<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProInstock_Level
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProInstock_Level))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Task = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_UpdatePrice = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NewPurchaseImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NewImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Quote = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NewPurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NewOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_TranStore = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Del = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbStore = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Exp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me.lbLow = New System.Windows.Forms.Label()
        Me.lbOver = New System.Windows.Forms.Label()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pictonduoi = New System.Windows.Forms.PictureBox()
        Me.Pictonvuot = New System.Windows.Forms.PictureBox()
        Me.cboState = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LinkKhoHang = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TV = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter()
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Pictonduoi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pictonvuot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(211, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(211, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(211, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(208, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(208, 6)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(208, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(211, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_Task
        '
        Me.T_Task.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_UpdatePrice, Me.T_Import, Me.T_Order, Me.T_TranStore})
        Me.T_Task.ForeColor = System.Drawing.Color.Navy
        Me.T_Task.Name = "T_Task"
        Me.T_Task.Size = New System.Drawing.Size(211, 22)
        Me.T_Task.Text = "Nghiệp vụ"
        '
        'T_UpdatePrice
        '
        Me.T_UpdatePrice.ForeColor = System.Drawing.Color.Navy
        Me.T_UpdatePrice.Image = My.Resources.Resources.CapNhatGiaHang
        Me.T_UpdatePrice.Name = "T_UpdatePrice"
        Me.T_UpdatePrice.Size = New System.Drawing.Size(146, 22)
        Me.T_UpdatePrice.Text = "Cập nhật giá"
        '
        'T_Import
        '
        Me.T_Import.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_NewPurchaseImport, Me.T_NewImport})
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = My.Resources.Resources.dichvu3232
        Me.T_Import.Name = "T_Import"
        Me.T_Import.Size = New System.Drawing.Size(146, 22)
        Me.T_Import.Text = "Mua hàng"
        '
        'T_NewPurchaseImport
        '
        Me.T_NewPurchaseImport.ForeColor = System.Drawing.Color.Navy
        Me.T_NewPurchaseImport.Image = My.Resources.Resources.index_add
        Me.T_NewPurchaseImport.Name = "T_NewPurchaseImport"
        Me.T_NewPurchaseImport.Size = New System.Drawing.Size(137, 22)
        Me.T_NewPurchaseImport.Text = "Đặt hàng"
        '
        'T_NewImport
        '
        Me.T_NewImport.ForeColor = System.Drawing.Color.Navy
        Me.T_NewImport.Image = My.Resources.Resources.PhieuNhapMua
        Me.T_NewImport.Name = "T_NewImport"
        Me.T_NewImport.Size = New System.Drawing.Size(137, 22)
        Me.T_NewImport.Text = "Nhập hàng"
        '
        'T_Order
        '
        Me.T_Order.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Quote, Me.T_NewPurchaseOrder, Me.T_NewOrder})
        Me.T_Order.ForeColor = System.Drawing.Color.Navy
        Me.T_Order.Image = My.Resources.Resources.sales32
        Me.T_Order.Name = "T_Order"
        Me.T_Order.Size = New System.Drawing.Size(146, 22)
        Me.T_Order.Text = "Bán hàng"
        '
        'T_Quote
        '
        Me.T_Quote.ForeColor = System.Drawing.Color.Navy
        Me.T_Quote.Image = My.Resources.Resources.PhieuBaoGia01
        Me.T_Quote.Name = "T_Quote"
        Me.T_Quote.Size = New System.Drawing.Size(134, 22)
        Me.T_Quote.Text = "Báo giá"
        '
        'T_NewPurchaseOrder
        '
        Me.T_NewPurchaseOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_NewPurchaseOrder.Image = My.Resources.Resources.DatHangXuat
        Me.T_NewPurchaseOrder.Name = "T_NewPurchaseOrder"
        Me.T_NewPurchaseOrder.Size = New System.Drawing.Size(134, 22)
        Me.T_NewPurchaseOrder.Text = "Đặt hàng"
        '
        'T_NewOrder
        '
        Me.T_NewOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_NewOrder.Image = My.Resources.Resources.PX_HangBan
        Me.T_NewOrder.Name = "T_NewOrder"
        Me.T_NewOrder.Size = New System.Drawing.Size(134, 22)
        Me.T_NewOrder.Text = "Xuất hàng"
        '
        'T_TranStore
        '
        Me.T_TranStore.ForeColor = System.Drawing.Color.Navy
        Me.T_TranStore.Image = My.Resources.Resources.PhieuXuatChuyenKho
        Me.T_TranStore.Name = "T_TranStore"
        Me.T_TranStore.Size = New System.Drawing.Size(146, 22)
        Me.T_TranStore.Text = "Chuyển kho"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(211, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'T_Del
        '
        Me.T_Del.ForeColor = System.Drawing.Color.Navy
        Me.T_Del.Image = My.Resources.Resources.delete1
        Me.T_Del.Name = "T_Del"
        Me.T_Del.ShortcutKeyDisplayString = "Del"
        Me.T_Del.Size = New System.Drawing.Size(211, 22)
        Me.T_Del.Text = "Xóa"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(211, 22)
        Me.T_Add.Text = "&Thêm mới"
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(211, 22)
        Me.T_View.Text = "&Xem/Hiệu chỉnh"
        '
        'cmbStore
        '
        Me.cmbStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStore.DisplayLayout.Appearance = Appearance93
        Me.cmbStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cmbStore.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance94.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.GroupByBox.Appearance = Appearance94
        Appearance95.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance95
        Me.cmbStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance96.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance96.BackColor2 = System.Drawing.SystemColors.Control
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance96
        Me.cmbStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStore.DisplayLayout.Override.ActiveCellAppearance = Appearance97
        Appearance98.BackColor = System.Drawing.SystemColors.Highlight
        Appearance98.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStore.DisplayLayout.Override.ActiveRowAppearance = Appearance98
        Me.cmbStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.CardAreaAppearance = Appearance99
        Appearance100.BorderColor = System.Drawing.Color.Silver
        Appearance100.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStore.DisplayLayout.Override.CellAppearance = Appearance100
        Me.cmbStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbStore.DisplayLayout.Override.CellPadding = 0
        Appearance101.BackColor = System.Drawing.SystemColors.Control
        Appearance101.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance101.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance101.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.GroupByRowAppearance = Appearance101
        Appearance102.TextHAlignAsString = "Left"
        Me.cmbStore.DisplayLayout.Override.HeaderAppearance = Appearance102
        Me.cmbStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Me.cmbStore.DisplayLayout.Override.RowAppearance = Appearance103
        Me.cmbStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance104.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance104
        Me.cmbStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbStore.Location = New System.Drawing.Point(69, 18)
        Me.cmbStore.Name = "cmbStore"
        Me.cmbStore.Size = New System.Drawing.Size(127, 22)
        Me.cmbStore.TabIndex = 1
        '
        'Exp
        '
        Me.Exp.FileLimitBehaviour = Infragistics.Win.UltraWinGrid.ExcelExport.FileLimitBehaviour.TruncateData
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
        Me.LabelBottom.Location = New System.Drawing.Point(1, 3)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(908, 26)
        Me.LabelBottom.TabIndex = 45
        '
        'lbLow
        '
        Me.lbLow.AutoSize = True
        Me.lbLow.BackColor = System.Drawing.Color.Transparent
        Me.lbLow.Location = New System.Drawing.Point(158, 6)
        Me.lbLow.Name = "lbLow"
        Me.lbLow.Size = New System.Drawing.Size(96, 13)
        Me.lbLow.TabIndex = 5
        Me.lbLow.Text = "Tồn dưới định mức"
        '
        'lbOver
        '
        Me.lbOver.AutoSize = True
        Me.lbOver.BackColor = System.Drawing.Color.Transparent
        Me.lbOver.Location = New System.Drawing.Point(34, 6)
        Me.lbOver.Name = "lbOver"
        Me.lbOver.Size = New System.Drawing.Size(97, 13)
        Me.lbOver.TabIndex = 4
        Me.lbOver.Text = "Tồn vượt định mức"
        '
        'UltraGroupBox2
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance16
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularDoubleSolid
        Appearance14.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance14
        Me.UltraGroupBox2.Controls.Add(Me.Panel1)
        Me.UltraGroupBox2.Controls.Add(Me.cboState)
        Me.UltraGroupBox2.Controls.Add(Me.LinkKhoHang)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.cmbStore)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 23)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(910, 50)
        Me.UltraGroupBox2.TabIndex = 7
        Me.UltraGroupBox2.Text = "Điều kiện lọc"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Pictonduoi)
        Me.Panel1.Controls.Add(Me.lbLow)
        Me.Panel1.Controls.Add(Me.lbOver)
        Me.Panel1.Controls.Add(Me.Pictonvuot)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(651, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(258, 33)
        Me.Panel1.TabIndex = 6
        '
        'Pictonduoi
        '
        Me.Pictonduoi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pictonduoi.Location = New System.Drawing.Point(131, 1)
        Me.Pictonduoi.Name = "Pictonduoi"
        Me.Pictonduoi.Size = New System.Drawing.Size(25, 23)
        Me.Pictonduoi.TabIndex = 6
        Me.Pictonduoi.TabStop = False
        '
        'Pictonvuot
        '
        Me.Pictonvuot.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pictonvuot.Location = New System.Drawing.Point(3, 1)
        Me.Pictonvuot.Name = "Pictonvuot"
        Me.Pictonvuot.Size = New System.Drawing.Size(25, 23)
        Me.Pictonvuot.TabIndex = 6
        Me.Pictonvuot.TabStop = False
        '
        'cboState
        '
        Me.cboState.AutoSize = False
        Me.cboState.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.Location = New System.Drawing.Point(262, 18)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(138, 23)
        Me.cboState.SyncWithCurrencyManager = False
        Me.cboState.TabIndex = 8
        '
        'LinkKhoHang
        '
        Me.LinkKhoHang.AutoSize = True
        Me.LinkKhoHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkKhoHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkKhoHang.Location = New System.Drawing.Point(8, 22)
        Me.LinkKhoHang.Name = "LinkKhoHang"
        Me.LinkKhoHang.Size = New System.Drawing.Size(52, 13)
        Me.LinkKhoHang.TabIndex = 7
        Me.LinkKhoHang.TabStop = True
        Me.LinkKhoHang.Text = "Kho hàng"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(205, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Trạng thái"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox1.Controls.Add(Me.LabelBottom)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 553)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(910, 30)
        Me.UltraGroupBox1.TabIndex = 9
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 14.0!
        Appearance2.Image = My.Resources.Resources.ThongKeHangToan
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(910, 23)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "Hàng tồn"
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_Del, Me.ToolStripSeparator2, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripSeparator1, Me.T_Layout, Me.T_Search, Me.T_Export, Me.ToolStripSeparator3, Me.T_Task})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(212, 220)
        '
        'GridUnit
        '
        Appearance105.BackColor = System.Drawing.Color.White
        Appearance105.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance105
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance106.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GridUnit.DisplayLayout.CaptionAppearance = Appearance106
        Me.GridUnit.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.GridUnit.Location = New System.Drawing.Point(640, 203)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(243, 54)
        Me.GridUnit.TabIndex = 8
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'TV
        '
        Me.TV.Dock = System.Windows.Forms.DockStyle.Left
        Me.TV.Location = New System.Drawing.Point(0, 73)
        Me.TV.Name = "TV"
        Me.TV.Size = New System.Drawing.Size(284, 480)
        Me.TV.TabIndex = 46
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ico6.ico")
        Me.ImageList1.Images.SetKeyName(1, "ico30_40.ico")
        Me.ImageList1.Images.SetKeyName(2, "ico16.ico")
        Me.ImageList1.Images.SetKeyName(3, "ico36.ico")
        Me.ImageList1.Images.SetKeyName(4, "ico20.ico")
        Me.ImageList1.Images.SetKeyName(5, "ico22.ico")
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.TV
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(284, 73)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 48
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'Grid
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance15
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance21
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.RoyalBlue
        Appearance23.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance4
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance20.BackColor = System.Drawing.Color.AliceBlue
        Appearance20.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance5.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.AliceBlue
        Appearance6.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance18
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(292, 73)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(618, 480)
        Me.Grid.TabIndex = 49
        '
        'frmProInstock_Level
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(910, 583)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.CollapsibleSplitter1)
        Me.Controls.Add(Me.TV)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.GridUnit)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmProInstock_Level"
        Me.Text = "frmProInstock_Level"
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Pictonduoi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pictonvuot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ctMenu.ResumeLayout(False)
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Task As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdatePrice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NewPurchaseImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NewImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Order As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Quote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NewPurchaseOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NewOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_TranStore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Exp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbLow As System.Windows.Forms.Label
    Friend WithEvents lbOver As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Pictonduoi As System.Windows.Forms.PictureBox
    Friend WithEvents Pictonvuot As System.Windows.Forms.PictureBox
    Friend WithEvents cboState As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LinkKhoHang As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TV As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
