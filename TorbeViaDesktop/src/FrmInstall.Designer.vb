<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInstall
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblShowGroup")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.SeparatorExport = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CopyOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_CopyQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CopyPurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThanhToanPhieuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAED = New System.Windows.Forms.ToolStripSeparator()
        Me.Exp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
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
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.SeparatorAED2, Me.T_Layout, Me.T_Search, Me.T_Print, Me.SeparatorScreen, Me.T_Export, Me.SeparatorExport, Me.T_Copy, Me.ThanhToanPhieuToolStripMenuItem})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(201, 270)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(200, 22)
        Me.T_View.Text = "Xem/Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(200, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(200, 22)
        Me.T_DEL.Text = "Xóa phiếu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(200, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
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
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = Global.TorbeVia.Desktop.My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(200, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = Global.TorbeVia.Desktop.My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(200, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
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
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(200, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'SeparatorExport
        '
        Me.SeparatorExport.Name = "SeparatorExport"
        Me.SeparatorExport.Size = New System.Drawing.Size(197, 6)
        Me.SeparatorExport.Visible = False
        '
        'T_Copy
        '
        Me.T_Copy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_CopyOrder, Me.ToolStripSeparator4, Me.T_CopyQuote, Me.T_CopyPurchaseOrder})
        Me.T_Copy.ForeColor = System.Drawing.Color.Navy
        Me.T_Copy.Image = Global.TorbeVia.Desktop.My.Resources.Resources.COPY
        Me.T_Copy.Name = "T_Copy"
        Me.T_Copy.Size = New System.Drawing.Size(200, 22)
        Me.T_Copy.Text = "Sao chép thành"
        Me.T_Copy.Visible = False
        '
        'T_CopyOrder
        '
        Me.T_CopyOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_CopyOrder.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_out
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
        Me.T_CopyQuote.Image = Global.TorbeVia.Desktop.My.Resources.Resources.money_envelope
        Me.T_CopyQuote.Name = "T_CopyQuote"
        Me.T_CopyQuote.Size = New System.Drawing.Size(171, 22)
        Me.T_CopyQuote.Text = "Phiếu báo giá"
        '
        'T_CopyPurchaseOrder
        '
        Me.T_CopyPurchaseOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_CopyPurchaseOrder.Image = Global.TorbeVia.Desktop.My.Resources.Resources.graphics_tablet
        Me.T_CopyPurchaseOrder.Name = "T_CopyPurchaseOrder"
        Me.T_CopyPurchaseOrder.Size = New System.Drawing.Size(171, 22)
        Me.T_CopyPurchaseOrder.Text = "Phiếu đặt hàng"
        '
        'ThanhToanPhieuToolStripMenuItem
        '
        Me.ThanhToanPhieuToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ThanhToanPhieuToolStripMenuItem.Image = Global.TorbeVia.Desktop.My.Resources.Resources.money_envelope
        Me.ThanhToanPhieuToolStripMenuItem.Name = "ThanhToanPhieuToolStripMenuItem"
        Me.ThanhToanPhieuToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+R"
        Me.ThanhToanPhieuToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ThanhToanPhieuToolStripMenuItem.Text = "Lập phiếu thu"
        Me.ThanhToanPhieuToolStripMenuItem.Visible = False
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
        'GridProduct
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance1
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance2
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.RoyalBlue
        Appearance4.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance6
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance8.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.GridProduct.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridProduct.Location = New System.Drawing.Point(0, 244)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(834, 267)
        Me.GridProduct.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.GridProduct, "Danh sách hàng trong phiếu xuất")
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
        Me.PanelAll.Size = New System.Drawing.Size(834, 511)
        Me.PanelAll.TabIndex = 1
        '
        'Grid
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance11
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance12
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.RoyalBlue
        Appearance14.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance16
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.[Like] Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance17
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance19.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.AliceBlue
        Appearance20.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance20
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 28)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(834, 208)
        Me.Grid.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách phiếu xuất")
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
        LabelTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, LabelTool1, ComboBoxTool1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        ButtonTool6.SharedProps.AllowMultipleInstances = False
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        Appearance22.TextHAlignAsString = "Left"
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance22
        ButtonTool6.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool7.SharedProps.AllowMultipleInstances = False
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Appearance23.TextHAlignAsString = "Left"
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance23
        ButtonTool7.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool8.SharedProps.AllowMultipleInstances = False
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        Appearance24.TextHAlignAsString = "Left"
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance24
        ButtonTool8.SharedProps.Caption = "Xóa (Del)"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool2.SharedProps.AllowMultipleInstances = False
        Appearance25.FontData.BoldAsString = "True"
        LabelTool2.SharedProps.AppearancesSmall.Appearance = Appearance25
        LabelTool2.SharedProps.Caption = "Thời gian"
        ComboBoxTool2.SharedProps.AllowMultipleInstances = False
        ComboBoxTool2.SharedProps.Caption = "Thời gian"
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
        ComboBoxTool2.ValueList = ValueList1
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Appearance26.TextHAlignAsString = "Left"
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance26
        ButtonTool9.SharedProps.Caption = "Xem (Ctrl+X)"
        ButtonTool9.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Appearance27.TextHAlignAsString = "Left"
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance27
        ButtonTool10.SharedProps.Caption = "Refresh (F5)"
        ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance28.FontData.BoldAsString = "True"
        LabelTool3.SharedProps.AppearancesSmall.Appearance = Appearance28
        LabelTool3.SharedProps.Caption = "Hiển thị theo nhóm"
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, LabelTool2, ComboBoxTool2, ButtonTool9, ButtonTool10, LabelTool3})
        '
        '_PanelAll_Toolbars_Dock_Area_Right
        '
        Me._PanelAll_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelAll_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelAll_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelAll_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelAll_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(834, 28)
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
        Me._PanelAll_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(834, 28)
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
        Me._PanelAll_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(834, 0)
        Me._PanelAll_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'LabelStatus
        '
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.SizeInPoints = 8.0!
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.LabelStatus.Appearance = Appearance29
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Location = New System.Drawing.Point(0, 534)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(834, 30)
        Me.LabelStatus.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.SizeInPoints = 12.0!
        Appearance30.Image = Global.TorbeVia.Desktop.My.Resources.Resources.index_add
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance30
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(834, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Danh sách lắp ráp"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(834, 23)
        Me.Panel1.TabIndex = 3
        '
        'FrmInstall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(834, 564)
        Me.Controls.Add(Me.PanelAll)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmInstall"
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
    Friend WithEvents Exp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SeparatorAED As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorScreen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorExport As System.Windows.Forms.ToolStripSeparator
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
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThanhToanPhieuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
