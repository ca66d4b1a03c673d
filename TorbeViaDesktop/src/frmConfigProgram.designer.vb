Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkSortProduct = New System.Windows.Forms.CheckBox
        Me.PSortProduct = New System.Windows.Forms.Panel
        Me.txtQtyNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblQtyNum = New Infragistics.Win.Misc.UltraLabel
        Me.txtLocationNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.rdoNum_Char = New System.Windows.Forms.RadioButton
        Me.rdoChar_Num = New System.Windows.Forms.RadioButton
        Me.btnTest = New Infragistics.Win.Misc.UltraButton
        Me.ChAutoProduct = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbPos = New System.Windows.Forms.ComboBox
        Me.txtLen = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnTestOb = New Infragistics.Win.Misc.UltraButton
        Me.ChAutoOb = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtPrefixOb = New System.Windows.Forms.TextBox
        Me.CmbtypeOb = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.cmbPosOb = New System.Windows.Forms.ComboBox
        Me.TxtLenOb = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btntestEmp = New Infragistics.Win.Misc.UltraButton
        Me.ChAutoEm = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtPrefixEm = New System.Windows.Forms.TextBox
        Me.CmbTypeEm = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmbPosEm = New System.Windows.Forms.ComboBox
        Me.TxtLenEm = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.radURL = New System.Windows.Forms.RadioButton
        Me.pic = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_SelectImage = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DelImage = New System.Windows.Forms.ToolStripMenuItem
        Me.cboList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radListDisplay = New System.Windows.Forms.RadioButton
        Me.txtURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.radBackgroundDisplay = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboDMList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radDMList = New System.Windows.Forms.RadioButton
        Me.radDMBackground = New System.Windows.Forms.RadioButton
        Me.picDM = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select1 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del1 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtDMURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.radDMURL = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.radKHBackground = New System.Windows.Forms.RadioButton
        Me.picKH = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select2 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del2 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtKHURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboKHList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radKHList = New System.Windows.Forms.RadioButton
        Me.radKHURL = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.radMHBackground = New System.Windows.Forms.RadioButton
        Me.picMH = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select3 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del3 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtMHURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboMHList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radMHList = New System.Windows.Forms.RadioButton
        Me.radMHURL = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.radBHBackground = New System.Windows.Forms.RadioButton
        Me.picBH = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select4 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del4 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtBHURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboBHList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radBHList = New System.Windows.Forms.RadioButton
        Me.radBHURL = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.radNVBackground = New System.Windows.Forms.RadioButton
        Me.picNV = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select5 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del5 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtNVURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboNVList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radNVList = New System.Windows.Forms.RadioButton
        Me.radNVURL = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.radTTBackground = New System.Windows.Forms.RadioButton
        Me.picTT = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select6 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del6 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtTTURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboTTList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radTTList = New System.Windows.Forms.RadioButton
        Me.radTTURL = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.radBCBackground = New System.Windows.Forms.RadioButton
        Me.picBC = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip7 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select7 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del7 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtBCURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboBCList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radBCList = New System.Windows.Forms.RadioButton
        Me.radBCURL = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.radHTBackground = New System.Windows.Forms.RadioButton
        Me.picHT = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip8 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select8 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del8 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtHTURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboHTList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radHTList = New System.Windows.Forms.RadioButton
        Me.radHTURL = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GroupConnectDBSale = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.dbloginbk = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.ploginbk = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.uloginbk = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.ipsrvkb = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LinkLogo = New System.Windows.Forms.LinkLabel
        Me.LinkEmail = New System.Windows.Forms.LinkLabel
        Me.LinkWeb = New System.Windows.Forms.LinkLabel
        Me.txtInitial = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtWebsite = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtFax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPhone2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ctMenuPic1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddPic1 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DeletePic1 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtAccount = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtTaxNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCompany = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ChGiaTB = New System.Windows.Forms.CheckBox
        Me.ChNotify = New System.Windows.Forms.CheckBox
        Me.ChShowPriceLevel = New System.Windows.Forms.CheckBox
        Me.ChAlertPurchase = New System.Windows.Forms.CheckBox
        Me.ChPriceNearImport = New System.Windows.Forms.CheckBox
        Me.chqtyhh = New System.Windows.Forms.CheckBox
        Me.chmucgiahh = New System.Windows.Forms.CheckBox
        Me.ChXuatvuot = New System.Windows.Forms.CheckBox
        Me.chIsShowAll = New System.Windows.Forms.CheckBox
        Me.chSysCommission = New System.Windows.Forms.CheckBox
        Me.cboObjDefault = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.grpDOB = New Infragistics.Win.Misc.UltraGroupBox
        Me.nudAlertDOB = New System.Windows.Forms.NumericUpDown
        Me.nudIntervalAlertDOB = New System.Windows.Forms.NumericUpDown
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.chResetDOB = New System.Windows.Forms.CheckBox
        Me.LinkFindObj = New System.Windows.Forms.LinkLabel
        Me.ChMemberGroup = New System.Windows.Forms.CheckBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cboKeyEnter = New System.Windows.Forms.ComboBox
        Me.ChSelectObject = New System.Windows.Forms.CheckBox
        Me.chCheckBeforeTurnOut = New System.Windows.Forms.CheckBox
        Me.chBarcode = New System.Windows.Forms.CheckBox
        Me.chMultiStore = New System.Windows.Forms.CheckBox
        Me.chkPurchase = New System.Windows.Forms.CheckBox
        Me.txtFormatCur = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.chTrackPurchaseOrder = New System.Windows.Forms.CheckBox
        Me.txtFormatNum = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.chCheckInstock = New System.Windows.Forms.CheckBox
        Me.chSysDiscountBeforeTax = New System.Windows.Forms.CheckBox
        Me.cboCur = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtBackupName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtExNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtExCur = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelNumber = New System.Windows.Forms.Panel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridOption = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.GridPosition = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnTestEm = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.cboEmpWebDefault = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label69 = New System.Windows.Forms.Label
        Me.cboObjGroupDefault = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboUpType = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtcantruno = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtQuidoidiem = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.ChCandientu = New System.Windows.Forms.CheckBox
        Me.groupcandientu = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtsokytumahang = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtquidoisoluong = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtkytusoluong = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtnhandien = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.UltraGroupBox12 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkPrepayment = New System.Windows.Forms.CheckBox
        Me.UltraGroupBox11 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkShowInstock = New System.Windows.Forms.CheckBox
        Me.cboShowForm = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Group_Order = New Infragistics.Win.Misc.UltraGroupBox
        Me.ChPriceNear = New System.Windows.Forms.CheckBox
        Me.txtCongthuc = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtSoCot = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ChOrderShowIncome = New System.Windows.Forms.CheckBox
        Me.chIsSumQty = New System.Windows.Forms.CheckBox
        Me.ChViewPriceNear = New System.Windows.Forms.CheckBox
        Me.chIsShowPOS = New System.Windows.Forms.CheckBox
        Me.lblCongthuc = New Infragistics.Win.Misc.UltraLabel
        Me.chkEmployLogin = New System.Windows.Forms.CheckBox
        Me.lblSoCot = New Infragistics.Win.Misc.UltraLabel
        Me.chPriceObGroup = New System.Windows.Forms.CheckBox
        Me.rdoOption = New System.Windows.Forms.RadioButton
        Me.rdoPriceLevel_Order = New System.Windows.Forms.RadioButton
        Me.chkApply_Level = New System.Windows.Forms.CheckBox
        Me.chk_Method = New System.Windows.Forms.CheckBox
        Me.chkPriceObject = New System.Windows.Forms.CheckBox
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboXuatKyGui = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboNhapTraKyGui = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboOtherOrder = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label51 = New System.Windows.Forms.Label
        Me.cboOtherImport = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboThuTamUng = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label41 = New System.Windows.Forms.Label
        Me.cboTransCurrInc = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label40 = New System.Windows.Forms.Label
        Me.cboTransCurrOut = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label39 = New System.Windows.Forms.Label
        Me.cboPayTermTU = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboPayTermCL = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboPayTermHH = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelGrid = New System.Windows.Forms.Panel
        Me.Grid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TabModule = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.cboModule = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GroupBarcode = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnNoChoose = New Infragistics.Win.Misc.UltraButton
        Me.btnChoose = New Infragistics.Win.Misc.UltraButton
        Me.GridPrintBar = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.GridColBar = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.groupDDiscount = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboEProgressive = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboEDiscount = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.chkShowlogo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtCountprint = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.chkShowEmailWeb = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkShowPhoneFax = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkShowAddress = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ChkShowName = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.nudTimeDownloadHQ = New System.Windows.Forms.NumericUpDown
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.txtURLHQ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtStoreID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridConfigReport = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox13 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TaxPro = New System.Windows.Forms.CheckBox
        Me.txtRow = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtVATDefault = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.bntCreateForm = New System.Windows.Forms.Button
        Me.btnViewPrint = New Infragistics.Win.Misc.UltraButton
        Me.ChView = New System.Windows.Forms.CheckBox
        Me.txtQtyPrint = New System.Windows.Forms.TextBox
        Me.lblQtyPrint = New System.Windows.Forms.Label
        Me.chkChooseType = New System.Windows.Forms.CheckBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtItem = New System.Windows.Forms.TextBox
        Me.txtnChar = New System.Windows.Forms.TextBox
        Me.ChIsTax = New System.Windows.Forms.CheckBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtSymbol = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label71 = New System.Windows.Forms.Label
        Me.cboOptVat = New System.Windows.Forms.ComboBox
        Me.GridSohieuVNPT = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ChHDDT = New System.Windows.Forms.CheckBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtPWSV = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtUWSV = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtPwdAcc = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtAcc = New System.Windows.Forms.TextBox
        Me.txtLink3 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtLink2 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtLink1 = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.ctMenuGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DelIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.PanelDetail = New System.Windows.Forms.Panel
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me._PanelDetail_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelDetail_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelDetail_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelDetail_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabPageControl22 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridFormat = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl16.SuspendLayout()
        Me.PSortProduct.SuspendLayout()
        CType(Me.txtQtyNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocationNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl17.SuspendLayout()
        Me.UltraTabPageControl18.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        CType(Me.cboList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtURL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.cboDMList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.txtDMURL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.txtKHURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKHList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        CType(Me.txtMHURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMHList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        CType(Me.txtBHURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBHList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        CType(Me.txtNVURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNVList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.ContextMenuStrip6.SuspendLayout()
        CType(Me.txtTTURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTTList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.ContextMenuStrip7.SuspendLayout()
        CType(Me.txtBCURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBCList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.ContextMenuStrip8.SuspendLayout()
        CType(Me.txtHTURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHTList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.GroupConnectDBSale.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtInitial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuPic1.SuspendLayout()
        CType(Me.txtID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.cboObjDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDOB.SuspendLayout()
        CType(Me.nudAlertDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIntervalAlertDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormatCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormatNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBackupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExCur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.PanelNumber.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GridOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.btnTestEm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.btnTestEm.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboEmpWebDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjGroupDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupcandientu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupcandientu.SuspendLayout()
        CType(Me.UltraGroupBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox12.SuspendLayout()
        CType(Me.UltraGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox11.SuspendLayout()
        CType(Me.cboShowForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group_Order, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_Order.SuspendLayout()
        CType(Me.txtCongthuc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoCot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.cboXuatKyGui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNhapTraKyGui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOtherOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOtherImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.cboThuTamUng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTransCurrInc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTransCurrOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPayTermTU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPayTermCL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPayTermHH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.TabModule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabModule.SuspendLayout()
        CType(Me.cboModule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl15.SuspendLayout()
        CType(Me.GroupBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBarcode.SuspendLayout()
        CType(Me.GridPrintBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridColBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupDDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupDDiscount.SuspendLayout()
        CType(Me.cboEProgressive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox10.SuspendLayout()
        CType(Me.txtCountprint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl19.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.nudTimeDownloadHQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtURLHQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStoreID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl20.SuspendLayout()
        CType(Me.GridConfigReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox13.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        CType(Me.GridSohieuVNPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuGrid.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDetail.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl22.SuspendLayout()
        CType(Me.GridFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.chkSortProduct)
        Me.UltraTabPageControl16.Controls.Add(Me.PSortProduct)
        Me.UltraTabPageControl16.Controls.Add(Me.btnTest)
        Me.UltraTabPageControl16.Controls.Add(Me.ChAutoProduct)
        Me.UltraTabPageControl16.Controls.Add(Me.Label5)
        Me.UltraTabPageControl16.Controls.Add(Me.Label1)
        Me.UltraTabPageControl16.Controls.Add(Me.txtPrefix)
        Me.UltraTabPageControl16.Controls.Add(Me.cmbType)
        Me.UltraTabPageControl16.Controls.Add(Me.Label4)
        Me.UltraTabPageControl16.Controls.Add(Me.Label2)
        Me.UltraTabPageControl16.Controls.Add(Me.cmbPos)
        Me.UltraTabPageControl16.Controls.Add(Me.txtLen)
        Me.UltraTabPageControl16.Controls.Add(Me.Label3)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(892, 94)
        '
        'chkSortProduct
        '
        Me.chkSortProduct.AutoSize = True
        Me.chkSortProduct.Location = New System.Drawing.Point(172, 12)
        Me.chkSortProduct.Name = "chkSortProduct"
        Me.chkSortProduct.Size = New System.Drawing.Size(140, 17)
        Me.chkSortProduct.TabIndex = 29
        Me.chkSortProduct.Text = "Sắp xếp theo chữ và số"
        Me.chkSortProduct.UseVisualStyleBackColor = True
        '
        'PSortProduct
        '
        Me.PSortProduct.Controls.Add(Me.txtQtyNum)
        Me.PSortProduct.Controls.Add(Me.lblQtyNum)
        Me.PSortProduct.Controls.Add(Me.txtLocationNum)
        Me.PSortProduct.Controls.Add(Me.UltraLabel7)
        Me.PSortProduct.Controls.Add(Me.rdoNum_Char)
        Me.PSortProduct.Controls.Add(Me.rdoChar_Num)
        Me.PSortProduct.Location = New System.Drawing.Point(338, 3)
        Me.PSortProduct.Name = "PSortProduct"
        Me.PSortProduct.Size = New System.Drawing.Size(339, 57)
        Me.PSortProduct.TabIndex = 28
        Me.PSortProduct.Visible = False
        '
        'txtQtyNum
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.txtQtyNum.Appearance = Appearance1
        Me.txtQtyNum.Location = New System.Drawing.Point(292, 31)
        Me.txtQtyNum.MaxLength = 1
        Me.txtQtyNum.Name = "txtQtyNum"
        Me.txtQtyNum.Size = New System.Drawing.Size(39, 22)
        Me.txtQtyNum.TabIndex = 4
        Me.txtQtyNum.Text = "1"
        '
        'lblQtyNum
        '
        Me.lblQtyNum.Location = New System.Drawing.Point(181, 36)
        Me.lblQtyNum.Name = "lblQtyNum"
        Me.lblQtyNum.Size = New System.Drawing.Size(101, 15)
        Me.lblQtyNum.TabIndex = 3
        Me.lblQtyNum.Text = "Số lượng ký tự số : "
        '
        'txtLocationNum
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.txtLocationNum.Appearance = Appearance2
        Me.txtLocationNum.Location = New System.Drawing.Point(292, 7)
        Me.txtLocationNum.MaxLength = 1
        Me.txtLocationNum.Name = "txtLocationNum"
        Me.txtLocationNum.Size = New System.Drawing.Size(39, 22)
        Me.txtLocationNum.TabIndex = 2
        Me.txtLocationNum.Text = "1"
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(181, 12)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(101, 15)
        Me.UltraLabel7.TabIndex = 1
        Me.UltraLabel7.Text = "Vị trí bắt đầu số : "
        '
        'rdoNum_Char
        '
        Me.rdoNum_Char.AutoSize = True
        Me.rdoNum_Char.Location = New System.Drawing.Point(6, 33)
        Me.rdoNum_Char.Name = "rdoNum_Char"
        Me.rdoNum_Char.Size = New System.Drawing.Size(127, 17)
        Me.rdoNum_Char.TabIndex = 0
        Me.rdoNum_Char.TabStop = True
        Me.rdoNum_Char.Text = "Số - Chữ ( vd : 01ab)"
        Me.rdoNum_Char.UseVisualStyleBackColor = True
        '
        'rdoChar_Num
        '
        Me.rdoChar_Num.AutoSize = True
        Me.rdoChar_Num.Location = New System.Drawing.Point(6, 10)
        Me.rdoChar_Num.Name = "rdoChar_Num"
        Me.rdoChar_Num.Size = New System.Drawing.Size(155, 17)
        Me.rdoChar_Num.TabIndex = 0
        Me.rdoChar_Num.TabStop = True
        Me.rdoChar_Num.Text = "Chữ - số  + ... ( vd : ab01)"
        Me.rdoChar_Num.UseVisualStyleBackColor = True
        '
        'btnTest
        '
        Appearance3.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance3.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.btnTest.Appearance = Appearance3
        Me.btnTest.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnTest.Enabled = False
        Me.btnTest.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BackColor = System.Drawing.Color.Yellow
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnTest.HotTrackAppearance = Appearance4
        Me.btnTest.Location = New System.Drawing.Point(543, 57)
        Me.btnTest.Name = "btnTest"
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnTest.PressedAppearance = Appearance5
        Me.btnTest.Size = New System.Drawing.Size(69, 25)
        Me.btnTest.TabIndex = 27
        Me.btnTest.Text = "Kiểm tra"
        Me.btnTest.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTest.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChAutoProduct
        '
        Me.ChAutoProduct.AutoSize = True
        Me.ChAutoProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChAutoProduct.Location = New System.Drawing.Point(9, 12)
        Me.ChAutoProduct.Margin = New System.Windows.Forms.Padding(2)
        Me.ChAutoProduct.Name = "ChAutoProduct"
        Me.ChAutoProduct.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChAutoProduct.Size = New System.Drawing.Size(147, 17)
        Me.ChAutoProduct.TabIndex = 20
        Me.ChAutoProduct.Text = "Phát sinh tự động/ không"
        Me.ChAutoProduct.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(456, 63)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Prefix(nhóm)"
        Me.Label5.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 38)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Phát sinh theo"
        Me.Label1.Visible = False
        '
        'txtPrefix
        '
        Me.txtPrefix.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefix.Location = New System.Drawing.Point(357, 36)
        Me.txtPrefix.MaxLength = 20
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(151, 21)
        Me.txtPrefix.TabIndex = 22
        Me.txtPrefix.Visible = False
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Tăng dần theo số tự nhiên", "Theo nhóm hàng", "Tùy chọn"})
        Me.cmbType.Location = New System.Drawing.Point(146, 36)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(151, 21)
        Me.cmbType.TabIndex = 17
        Me.cmbType.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(315, 38)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Prefix"
        Me.Label4.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 62)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Số ký tự phát sinh"
        Me.Label2.Visible = False
        '
        'cmbPos
        '
        Me.cmbPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPos.FormattingEnabled = True
        Me.cmbPos.Items.AddRange(New Object() {"Trước", "Sau"})
        Me.cmbPos.Location = New System.Drawing.Point(357, 60)
        Me.cmbPos.Name = "cmbPos"
        Me.cmbPos.Size = New System.Drawing.Size(95, 21)
        Me.cmbPos.TabIndex = 23
        Me.cmbPos.Visible = False
        '
        'txtLen
        '
        Me.txtLen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLen.Location = New System.Drawing.Point(146, 60)
        Me.txtLen.MaxLength = 2
        Me.txtLen.Name = "txtLen"
        Me.txtLen.Size = New System.Drawing.Size(151, 21)
        Me.txtLen.TabIndex = 18
        Me.txtLen.Text = "1"
        Me.txtLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLen.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(315, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Vị trí"
        Me.Label3.Visible = False
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.btnTestOb)
        Me.UltraTabPageControl17.Controls.Add(Me.ChAutoOb)
        Me.UltraTabPageControl17.Controls.Add(Me.Label33)
        Me.UltraTabPageControl17.Controls.Add(Me.Label34)
        Me.UltraTabPageControl17.Controls.Add(Me.txtPrefixOb)
        Me.UltraTabPageControl17.Controls.Add(Me.CmbtypeOb)
        Me.UltraTabPageControl17.Controls.Add(Me.Label35)
        Me.UltraTabPageControl17.Controls.Add(Me.Label36)
        Me.UltraTabPageControl17.Controls.Add(Me.cmbPosOb)
        Me.UltraTabPageControl17.Controls.Add(Me.TxtLenOb)
        Me.UltraTabPageControl17.Controls.Add(Me.Label37)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(892, 94)
        '
        'btnTestOb
        '
        Appearance6.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.btnTestOb.Appearance = Appearance6
        Me.btnTestOb.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnTestOb.Enabled = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
    End Sub

End Class
