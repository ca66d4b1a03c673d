Partial Class FrmNewObject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand123 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand124 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand125 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GridContact = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ctMenuContact = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddC = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_EditC = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DelC = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Select = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtAddress1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LinkEmail = New System.Windows.Forms.LinkLabel()
        Me.LinkWeb = New System.Windows.Forms.LinkLabel()
        Me.txtWebsite = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboDistrict = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtFax = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboProvince = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtPhone2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboNation = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtPhone1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTaxNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grbProduct1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cboYear = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboMonth = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboDay = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblCurUnit2 = New System.Windows.Forms.Label()
        Me.lblCurUnit1 = New System.Windows.Forms.Label()
        Me.txtCurOutcome = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCurIncome = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LinkDelImage = New System.Windows.Forms.LinkLabel()
        Me.LinkSelectImage = New System.Windows.Forms.LinkLabel()
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.ctMenuPic1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddPic1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DeletePic1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.chSupplier = New System.Windows.Forms.CheckBox()
        Me.chValid = New System.Windows.Forms.CheckBox()
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chCustomer = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtObjectID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.radOrder = New System.Windows.Forms.RadioButton()
        Me.radImport = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtTotalOfFirstYear = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTotalOfMonth = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTotalOfBegin = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtTotalOfYear = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblBegin = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblFirstYear = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt3140 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtTotal6190 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTotal0130 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTotalOver90 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lbl0130 = New System.Windows.Forms.Label()
        Me.txtTotal3160 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lbl3160 = New System.Windows.Forms.Label()
        Me.lbl90over = New System.Windows.Forms.Label()
        Me.lbl6190 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtOutDebt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblOutDebt = New System.Windows.Forms.Label()
        Me.txtInDebt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblInDebt = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtDiscountProduct = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LinkPriceLevel = New System.Windows.Forms.LinkLabel()
        Me.cboPriceLevel = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboCur1 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtDebtLimit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cboMethod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboPaymentTerm = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.picMap = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.ctMenuPic2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddPic2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DeletePic2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridTrans = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtNote = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel5_Fill_Panel = New System.Windows.Forms.Panel()
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridAddress = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ctMenuPic3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddPic3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DeletePic3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me._PanelDetail_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PanelDetail_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelDetail_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelDetail_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ctMenuTrans = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_ViewTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Company = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.CCCD = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GridContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuContact.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDistrict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProvince, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProduct1.SuspendLayout()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurOutcome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuPic1.SuspendLayout()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObjectID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtTotalOfFirstYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalOfMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalOfBegin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalOfYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txt3140, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal6190, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal0130, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalOver90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal3160, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtOutDebt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInDebt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtDiscountProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPriceLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCur1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDebtLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.cboMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ctMenuPic2.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.GridTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel5_Fill_Panel.SuspendLayout()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.GridAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuPic3.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuTrans.SuspendLayout()
        CType(Me.Company, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CCCD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl1.Controls.Add(Me.grbProduct1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(827, 548)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Underline
        Me.UltraGroupBox1.Controls.Add(Me.LabelBottom)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 512)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(827, 36)
        Me.UltraGroupBox1.TabIndex = 3
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'LabelBottom
        '
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.SizeInPoints = 8.0!
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance22
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(1, -1)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(825, 36)
        Me.LabelBottom.TabIndex = 42
        Me.LabelBottom.Text = "Click phải danh sách để Thêm / Hiệu chỉnh Người liên hệ"
        '
        'UltraGroupBox2
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance25
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedInner
        Appearance30.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance30
        Me.UltraGroupBox2.Controls.Add(Me.Panel1)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopLeft
        Me.UltraGroupBox2.Location = New System.Drawing.Point(4, 306)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(816, 196)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.Text = "Liên hệ"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GridContact)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(814, 174)
        Me.Panel1.TabIndex = 0
        '
        'GridContact
        '
        Me.GridContact.ContextMenuStrip = Me.ctMenuContact
        Appearance32.BackColor = System.Drawing.Color.White
        Me.GridContact.DisplayLayout.Appearance = Appearance32
        Me.GridContact.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand123.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand123.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance92.BorderColor = System.Drawing.Color.SteelBlue
        UltraGridBand123.Override.RowAppearance = Appearance92
        Me.GridContact.DisplayLayout.BandsSerializer.Add(UltraGridBand123)
        Me.GridContact.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridContact.DisplayLayout.GroupByBox.Hidden = True
        Me.GridContact.DisplayLayout.InterBandSpacing = 10
        Me.GridContact.DisplayLayout.MaxColScrollRegions = 1
        Me.GridContact.DisplayLayout.MaxRowScrollRegions = 1
        Appearance48.BackColor = System.Drawing.Color.RoyalBlue
        Appearance48.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.ForeColor = System.Drawing.Color.White
        Me.GridContact.DisplayLayout.Override.ActiveRowAppearance = Appearance48
        Me.GridContact.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridContact.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.GridContact.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Me.GridContact.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridContact.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridContact.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridContact.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Default]
        Me.GridContact.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridContact.DisplayLayout.Override.FilterRowAppearance = Appearance63
        Me.GridContact.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance50.BackColor = System.Drawing.Color.AliceBlue
        Appearance50.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.TextHAlignAsString = "Left"
        Appearance50.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridContact.DisplayLayout.Override.HeaderAppearance = Appearance50
        Me.GridContact.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance93.BackColor = System.Drawing.Color.AliceBlue
        Me.GridContact.DisplayLayout.Override.RowAlternateAppearance = Appearance93
        Appearance94.BackColor = System.Drawing.Color.AliceBlue
        Appearance94.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Me.GridContact.DisplayLayout.Override.RowSelectorAppearance = Appearance94
        Me.GridContact.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridContact.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance95.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Appearance95.ForeColor = System.Drawing.Color.Black
        Me.GridContact.DisplayLayout.Override.SelectedRowAppearance = Appearance95
        Me.GridContact.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridContact.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridContact.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridContact.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridContact.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridContact.Location = New System.Drawing.Point(10, 10)
        Me.GridContact.Name = "GridContact"
        Me.GridContact.Size = New System.Drawing.Size(794, 154)
        Me.GridContact.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.GridContact, "Danh sách người liên hệ")
        '
        'ctMenuContact
        '
        Me.ctMenuContact.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddC, Me.T_EditC, Me.T_DelC, Me.T_Select})
        Me.ctMenuContact.Name = "ContextMenuStrip1"
        Me.ctMenuContact.Size = New System.Drawing.Size(175, 92)
        '
        'T_AddC
        '
        Me.T_AddC.ForeColor = System.Drawing.Color.Navy
        Me.T_AddC.Image = My.Resources.Resources.document_add
        Me.T_AddC.Name = "T_AddC"
        Me.T_AddC.Size = New System.Drawing.Size(174, 22)
        Me.T_AddC.Text = "Thêm mới"
        '
        'T_EditC
        '
        Me.T_EditC.ForeColor = System.Drawing.Color.Navy
        Me.T_EditC.Image = My.Resources.Resources.edit1
        Me.T_EditC.Name = "T_EditC"
        Me.T_EditC.Size = New System.Drawing.Size(174, 22)
        Me.T_EditC.Text = "Hiệu chỉnh"
        '
        'T_DelC
        '
        Me.T_DelC.ForeColor = System.Drawing.Color.Navy
        Me.T_DelC.Image = My.Resources.Resources.exit_child
        Me.T_DelC.Name = "T_DelC"
        Me.T_DelC.Size = New System.Drawing.Size(174, 22)
        Me.T_DelC.Text = "Xóa"
        '
        'T_Select
        '
        Me.T_Select.ForeColor = System.Drawing.Color.Navy
        Me.T_Select.Name = "T_Select"
        Me.T_Select.Size = New System.Drawing.Size(174, 22)
        Me.T_Select.Text = "Chọn từ danh sách"
        '
        'UltraGroupBox5
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance51
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedInner
        Appearance66.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance66
        Me.UltraGroupBox5.Controls.Add(Me.Label36)
        Me.UltraGroupBox5.Controls.Add(Me.Company)
        Me.UltraGroupBox5.Controls.Add(Me.txtAddress1)
        Me.UltraGroupBox5.Controls.Add(Me.Label24)
        Me.UltraGroupBox5.Controls.Add(Me.LinkEmail)
        Me.UltraGroupBox5.Controls.Add(Me.LinkWeb)
        Me.UltraGroupBox5.Controls.Add(Me.txtWebsite)
        Me.UltraGroupBox5.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox5.Controls.Add(Me.cboDistrict)
        Me.UltraGroupBox5.Controls.Add(Me.txtFax)
        Me.UltraGroupBox5.Controls.Add(Me.cboProvince)
        Me.UltraGroupBox5.Controls.Add(Me.txtPhone2)
        Me.UltraGroupBox5.Controls.Add(Me.cboNation)
        Me.UltraGroupBox5.Controls.Add(Me.txtPhone1)
        Me.UltraGroupBox5.Controls.Add(Me.txtAddress)
        Me.UltraGroupBox5.Controls.Add(Me.Label11)
        Me.UltraGroupBox5.Controls.Add(Me.Label8)
        Me.UltraGroupBox5.Controls.Add(Me.Label5)
        Me.UltraGroupBox5.Controls.Add(Me.txtTaxNo)
        Me.UltraGroupBox5.Controls.Add(Me.Label7)
        Me.UltraGroupBox5.Controls.Add(Me.Label3)
        Me.UltraGroupBox5.Controls.Add(Me.Label6)
        Me.UltraGroupBox5.Controls.Add(Me.Label10)
        Me.UltraGroupBox5.Controls.Add(Me.Label4)
        Me.UltraGroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox5.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopLeft
        Me.UltraGroupBox5.Location = New System.Drawing.Point(404, 12)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(416, 288)
        Me.UltraGroupBox5.TabIndex = 1
        Me.UltraGroupBox5.Text = "Thông tin liên lạc"
        '
        'txtAddress1
        '
        Me.txtAddress1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(83, 70)
        Me.txtAddress1.MaxLength = 500
        Me.txtAddress1.Multiline = True
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress1.Size = New System.Drawing.Size(328, 40)
        Me.txtAddress1.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(7, 70)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Địa chỉ 2"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkEmail
        '
        Me.LinkEmail.AutoSize = True
        Me.LinkEmail.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmail.Location = New System.Drawing.Point(181, 165)
        Me.LinkEmail.Name = "LinkEmail"
        Me.LinkEmail.Size = New System.Drawing.Size(31, 13)
        Me.LinkEmail.TabIndex = 11
        Me.LinkEmail.TabStop = True
        Me.LinkEmail.Text = "Email"
        Me.LinkEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LinkEmail, "Gửi mail cho đối tượng khách hàng-nhà cung cấp")
        '
        'LinkWeb
        '
        Me.LinkWeb.AutoSize = True
        Me.LinkWeb.BackColor = System.Drawing.Color.Transparent
        Me.LinkWeb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkWeb.Location = New System.Drawing.Point(7, 187)
        Me.LinkWeb.Name = "LinkWeb"
        Me.LinkWeb.Size = New System.Drawing.Size(46, 13)
        Me.LinkWeb.TabIndex = 11
        Me.LinkWeb.TabStop = True
        Me.LinkWeb.Text = "Website"
        Me.LinkWeb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LinkWeb, "Mở địa chỉ trang web")
        '
        'txtWebsite
        '
        Me.txtWebsite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(83, 185)
        Me.txtWebsite.MaxLength = 50
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(328, 22)
        Me.txtWebsite.TabIndex = 7
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(216, 161)
        Me.txtEmail.MaxLength = 255
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(195, 22)
        Me.txtEmail.TabIndex = 6
        '
        'cboDistrict
        '
        Me.cboDistrict.AutoEdit = False
        Me.cboDistrict.AutoSize = False
        Me.cboDistrict.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Appearance99.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboDistrict.DisplayLayout.Appearance = Appearance99
        Me.cboDistrict.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand124.ColHeadersVisible = False
        Me.cboDistrict.DisplayLayout.BandsSerializer.Add(UltraGridBand124)
        Me.cboDistrict.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDistrict.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance96.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance96.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Appearance96.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDistrict.DisplayLayout.GroupByBox.Appearance = Appearance96
        Appearance97.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDistrict.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance97
        Me.cboDistrict.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance98.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance98.BackColor2 = System.Drawing.SystemColors.Control
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDistrict.DisplayLayout.GroupByBox.PromptAppearance = Appearance98
        Me.cboDistrict.DisplayLayout.MaxColScrollRegions = 1
        Me.cboDistrict.DisplayLayout.MaxRowScrollRegions = 1
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboDistrict.DisplayLayout.Override.ActiveCellAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.SystemColors.Highlight
        Appearance86.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboDistrict.DisplayLayout.Override.ActiveRowAppearance = Appearance86
        Me.cboDistrict.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboDistrict.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Me.cboDistrict.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboDistrict.DisplayLayout.Override.CellAppearance = Appearance38
        Me.cboDistrict.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboDistrict.DisplayLayout.Override.CellPadding = 0
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDistrict.DisplayLayout.Override.GroupByRowAppearance = Appearance29
        Appearance28.TextHAlignAsString = "Left"
        Me.cboDistrict.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.cboDistrict.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboDistrict.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.cboDistrict.DisplayLayout.Override.RowAppearance = Appearance64
        Me.cboDistrict.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboDistrict.DisplayLayout.Override.TemplateAddRowAppearance = Appearance37
        Me.cboDistrict.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboDistrict.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboDistrict.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboDistrict.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboDistrict.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDistrict.Location = New System.Drawing.Point(83, 137)
        Me.cboDistrict.Name = "cboDistrict"
        Me.cboDistrict.Size = New System.Drawing.Size(133, 22)
        Me.cboDistrict.TabIndex = 3
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(83, 161)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(92, 22)
        Me.txtFax.TabIndex = 5
        '
        'cboProvince
        '
        Me.cboProvince.AutoEdit = False
        Me.cboProvince.AutoSize = False
        Me.cboProvince.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboProvince.DisplayLayout.Appearance = Appearance17
        Me.cboProvince.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand125.ColHeadersVisible = False
        Me.cboProvince.DisplayLayout.BandsSerializer.Add(UltraGridBand125)
        Me.cboProvince.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboProvince.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.cboProvince.DisplayLayout.GroupByBox.Appearance = Appearance31
        Appearance75.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboProvince.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance75
        Me.cboProvince.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance100.BackColor2 = System.Drawing.SystemColors.Control
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboProvince.DisplayLayout.GroupByBox.PromptAppearance = Appearance100
        Me.cboProvince.DisplayLayout.MaxColScrollRegions = 1
        Me.cboProvince.DisplayLayout.MaxRowScrollRegions = 1
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboProvince.DisplayLayout.Override.ActiveCellAppearance = Appearance56
        Appearance49.BackColor = System.Drawing.SystemColors.Highlight
        Appearance49.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboProvince.DisplayLayout.Override.ActiveRowAppearance = Appearance49
        Me.cboProvince.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboProvince.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Me.cboProvince.DisplayLayout.Override.CardAreaAppearance = Appearance101
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboProvince.DisplayLayout.Override.CellAppearance = Appearance4
        Me.cboProvince.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboProvince.DisplayLayout.Override.CellPadding = 0
        Appearance102.BackColor = System.Drawing.SystemColors.Control
        Appearance102.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance102.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance102.BorderColor = System.Drawing.SystemColors.Window
        Me.cboProvince.DisplayLayout.Override.GroupByRowAppearance = Appearance102
        Appearance103.TextHAlignAsString = "Left"
        Me.cboProvince.DisplayLayout.Override.HeaderAppearance = Appearance103
        Me.cboProvince.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboProvince.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Appearance104.BorderColor = System.Drawing.Color.Silver
        Me.cboProvince.DisplayLayout.Override.RowAppearance = Appearance104
        Me.cboProvince.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboProvince.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
