Partial Class FrmNewImports
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.GridStore = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridService = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnCalDiscount = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lnkDownloadFromHQ = New System.Windows.Forms.LinkLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboStore1 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LinkGroupObject = New System.Windows.Forms.LinkLabel()
        Me.CboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboPaymentTerm = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LinkPaymentTerm = New System.Windows.Forms.LinkLabel()
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtSymbolInvoice = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtChar = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtInvoice = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LinkEmployee = New System.Windows.Forms.LinkLabel()
        Me.LinkObject = New System.Windows.Forms.LinkLabel()
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtImportDate = New System.Windows.Forms.DateTimePicker()
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNote = New System.Windows.Forms.RichTextBox()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridDetailPayment = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.uToolNote = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.txtPurchaseIDchar = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grbProductDetail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TabProduct = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RCash = New System.Windows.Forms.RadioButton()
        Me.RPreCash = New System.Windows.Forms.RadioButton()
        Me.RDept = New System.Windows.Forms.RadioButton()
        Me.txtS_IDFromHQ = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GroupCash = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lbDeposit = New System.Windows.Forms.Label()
        Me.RFromDeposit = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RToDeposit = New System.Windows.Forms.RadioButton()
        Me.txtMoney = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelCurMoney = New System.Windows.Forms.Label()
        Me.RPayCash = New System.Windows.Forms.RadioButton()
        Me.LabelCurEndTotal = New System.Windows.Forms.Label()
        Me.LabelCurPercent = New System.Windows.Forms.Label()
        Me.LabelCurTax = New System.Windows.Forms.Label()
        Me.LabelCurTotalDiscount = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cboTax = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtMPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTotalTax = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTotalDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.PanelSearch = New System.Windows.Forms.Panel()
        Me.txtBarcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblton = New Infragistics.Win.Misc.UltraLabel()
        Me.txtQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPrice = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lbProduct = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupDetail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chkNoFilterProduct = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter()
        Me.GroupListProduct = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txtFind2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtFind1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboStore = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lbStore = New System.Windows.Forms.Label()
        Me.GroupBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Ch2 = New System.Windows.Forms.CheckBox()
        Me.lbHis = New System.Windows.Forms.Label()
        Me.LabelCount = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ctMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_AddNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_ViewImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_AddImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctMenuOutcome = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_ViewOutcome = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DelOutcome = New System.Windows.Forms.ToolStripMenuItem()
        Me.bntIncome = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GridService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboStore1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSymbolInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.GridDetailPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uToolNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchaseIDchar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProductDetail.SuspendLayout()
        CType(Me.TabProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabProduct.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtS_IDFromHQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCash.SuspendLayout()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSearch.SuspendLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDetail.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.GroupListProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupListProduct.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuProduct.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        Me.ctMenuOutcome.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridUnit)
        Me.UltraTabPageControl1.Controls.Add(Me.GridStore)
        Me.UltraTabPageControl1.Controls.Add(Me.grid)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(780, 185)
        '
        'GridUnit
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance1
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(184, 24)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(181, 81)
        Me.GridUnit.TabIndex = 4
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'GridStore
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.ForeColor = System.Drawing.Color.Navy
        Me.GridStore.DisplayLayout.Appearance = Appearance3
        Me.GridStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridStore.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.GridStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridStore.Location = New System.Drawing.Point(258, 69)
        Me.GridStore.Name = "GridStore"
        Me.GridStore.Size = New System.Drawing.Size(167, 47)
        Me.GridStore.TabIndex = 7
        Me.GridStore.Text = "UltraDropDown1"
        Me.GridStore.Visible = False
        '
        'grid
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance5
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance6
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.RoyalBlue
        Appearance8.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance10
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance11
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance13.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance14
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 20
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance15
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(0, 0)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(780, 185)
        Me.grid.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.grid, "Danh sách hàng đặt")
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridService)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(688, 185)
        '
        'GridService
        '
        Appearance16.BackColor = System.Drawing.Color.White
        Me.GridService.DisplayLayout.Appearance = Appearance16
        Me.GridService.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance17
        Me.GridService.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridService.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridService.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridService.DisplayLayout.GroupByBox.Hidden = True
        Me.GridService.DisplayLayout.InterBandSpacing = 10
        Me.GridService.DisplayLayout.MaxColScrollRegions = 1
        Me.GridService.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridService.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.RoyalBlue
        Appearance19.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Me.GridService.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.GridService.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridService.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridService.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridService.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.GridService.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Me.GridService.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridService.DisplayLayout.Override.FilterCellAppearanceActive = Appearance21
        Me.GridService.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridService.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridService.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Match
        Me.GridService.DisplayLayout.Override.FilterOperatorDropDownItems = Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match
        Me.GridService.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridService.DisplayLayout.Override.FilterRowAppearance = Appearance22
        Me.GridService.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridService.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.GridService.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance24.BackColor = System.Drawing.Color.AliceBlue
        Me.GridService.DisplayLayout.Override.RowAlternateAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.AliceBlue
        Appearance25.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridService.DisplayLayout.Override.RowSelectorAppearance = Appearance25
        Me.GridService.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridService.DisplayLayout.Override.RowSelectorWidth = 20
        Me.GridService.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.Black
        Me.GridService.DisplayLayout.Override.SelectedRowAppearance = Appearance26
        Me.GridService.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridService.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridService.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridService.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridService.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridService.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridService.Location = New System.Drawing.Point(0, 35)
        Me.GridService.Name = "GridService"
        Me.GridService.Size = New System.Drawing.Size(688, 150)
        Me.GridService.TabIndex = 1
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox1.Controls.Add(Me.btnCalDiscount)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOnBorder
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(688, 35)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnCalDiscount
        '
        Appearance27.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance27.BackColor2 = System.Drawing.Color.White
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance27.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.Image = My.Resources.Resources.yes32x32_24_bit
        Me.btnCalDiscount.Appearance = Appearance27
        Me.btnCalDiscount.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnCalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance28.BackColor = System.Drawing.Color.Yellow
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnCalDiscount.HotTrackAppearance = Appearance28
        Me.btnCalDiscount.Location = New System.Drawing.Point(4, 4)
        Me.btnCalDiscount.Name = "btnCalDiscount"
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCalDiscount.PressedAppearance = Appearance29
        Me.btnCalDiscount.Size = New System.Drawing.Size(146, 26)
        Me.btnCalDiscount.TabIndex = 0
        Me.btnCalDiscount.Text = "Tính tự động CK-KM"
        Me.ToolTip1.SetToolTip(Me.btnCalDiscount, "Kiểm tra chương trình chiết khấu-khuyến mãi áp dụng cho phiếu xuất hàng.")
        Me.btnCalDiscount.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCalDiscount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.lnkDownloadFromHQ)
        Me.UltraTabPageControl5.Controls.Add(Me.Label13)
        Me.UltraTabPageControl5.Controls.Add(Me.Label8)
        Me.UltraTabPageControl5.Controls.Add(Me.cboStore1)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkGroupObject)
        Me.UltraTabPageControl5.Controls.Add(Me.CboObjectGroup)
        Me.UltraTabPageControl5.Controls.Add(Me.cboPaymentTerm)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkPaymentTerm)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtSymbolInvoice)
        Me.UltraTabPageControl5.Controls.Add(Me.txtChar)
        Me.UltraTabPageControl5.Controls.Add(Me.txtInvoice)
        Me.UltraTabPageControl5.Controls.Add(Me.Label17)
        Me.UltraTabPageControl5.Controls.Add(Me.Label15)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtSID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtIDSort)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.Label16)
        Me.UltraTabPageControl5.Controls.Add(Me.dtImportDate)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.Label6)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(780, 129)
        '
        'lnkDownloadFromHQ
        '
        Me.lnkDownloadFromHQ.AutoSize = True
        Me.lnkDownloadFromHQ.BackColor = System.Drawing.Color.Transparent
        Me.lnkDownloadFromHQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDownloadFromHQ.Location = New System.Drawing.Point(517, 57)
        Me.lnkDownloadFromHQ.Name = "lnkDownloadFromHQ"
        Me.lnkDownloadFromHQ.Size = New System.Drawing.Size(121, 13)
        Me.lnkDownloadFromHQ.TabIndex = 30
        Me.lnkDownloadFromHQ.TabStop = True
        Me.lnkDownloadFromHQ.Text = "Download dữ liệu từ HQ"
        Me.lnkDownloadFromHQ.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(395, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Label13"
        Me.Label13.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(688, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Kho hàng"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStore1
        '
        Me.cboStore1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore1.DisplayLayout.Appearance = Appearance30
        Me.cboStore1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboStore1.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboStore1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.GroupByBox.Appearance = Appearance31
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance32
        Me.cboStore1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance33.BackColor2 = System.Drawing.SystemColors.Control
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore1.DisplayLayout.GroupByBox.PromptAppearance = Appearance33
        Me.cboStore1.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore1.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.Highlight
        Appearance35.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore1.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.cboStore1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore1.DisplayLayout.Override.CellAppearance = Appearance37
        Me.cboStore1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStore1.DisplayLayout.Override.CellPadding = 0
        Appearance38.BackColor = System.Drawing.SystemColors.Control
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.Override.GroupByRowAppearance = Appearance38
        Appearance39.TextHAlignAsString = "Left"
        Me.cboStore1.DisplayLayout.Override.HeaderAppearance = Appearance39
        Me.cboStore1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.cboStore1.DisplayLayout.Override.RowAppearance = Appearance40
        Me.cboStore1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.cboStore1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboStore1.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStore1.Location = New System.Drawing.Point(691, 29)
        Me.cboStore1.Name = "cboStore1"
        Me.cboStore1.Size = New System.Drawing.Size(180, 23)
        Me.cboStore1.TabIndex = 27
        '
        'LinkGroupObject
        '
        Me.LinkGroupObject.AutoSize = True
        Me.LinkGroupObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkGroupObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroupObject.Location = New System.Drawing.Point(4, 33)
        Me.LinkGroupObject.Name = "LinkGroupObject"
        Me.LinkGroupObject.Size = New System.Drawing.Size(75, 13)
        Me.LinkGroupObject.TabIndex = 25
        Me.LinkGroupObject.TabStop = True
        Me.LinkGroupObject.Text = "Nhóm NCC (*)"
        '
        'CboObjectGroup
        '
        Me.CboObjectGroup.AutoEdit = False
        Me.CboObjectGroup.AutoSize = False
        Me.CboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboObjectGroup.DisplayLayout.Appearance = Appearance42
        Me.CboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.ColHeadersVisible = False
        Me.CboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.CboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()

    End Sub
End Class
