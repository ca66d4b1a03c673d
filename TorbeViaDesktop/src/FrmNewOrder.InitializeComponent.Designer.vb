Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtDebug = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.GridStore = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridStoreKM = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.GridService = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chConfirmDiscount = New System.Windows.Forms.CheckBox()
        Me.btnCalDiscount = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.bntHisSale = New Infragistics.Win.Misc.UltraButton()
        Me.lbnvgiao = New System.Windows.Forms.Label()
        Me.cboNVGiao = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtChar = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCardNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbKyHieuHD = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.CboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboListCurr = New System.Windows.Forms.ComboBox()
        Me.lbListCurr = New System.Windows.Forms.Label()
        Me.lbExt2VND = New System.Windows.Forms.Label()
        Me.txtExchangeVND = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblStore1 = New System.Windows.Forms.Label()
        Me.cboStore1 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LinkGroupObject = New System.Windows.Forms.LinkLabel()
        Me.cboObjectID = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtInvoice = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.dtOrderDate = New System.Windows.Forms.DateTimePicker()
        Me.txtSymbolInvoice = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtMemo = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboPaymentTerm = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LinkPaymentTerm = New System.Windows.Forms.LinkLabel()
        Me.lblInvoice = New System.Windows.Forms.Label()
        Me.LinkEmployee = New System.Windows.Forms.LinkLabel()
        Me.LinkObject = New System.Windows.Forms.LinkLabel()
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboContact = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bntClose = New System.Windows.Forms.Button()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.RProduct = New System.Windows.Forms.RadioButton()
        Me.txtQuoteIDchar = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.RNumber = New System.Windows.Forms.RadioButton()
        Me.btnCopy2 = New Infragistics.Win.Misc.UltraButton()
        Me.txtDeliverableAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPayableAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPurchaseIDchar = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnCopy1 = New Infragistics.Win.Misc.UltraButton()
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNote = New System.Windows.Forms.RichTextBox()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridDetailPayment = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LabelCommission = New System.Windows.Forms.Label()
        Me.txtCommission = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txt_m_Commission = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblCommiss = New System.Windows.Forms.Label()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.LabelCurMoney = New System.Windows.Forms.Label()
        Me.LabelCurPercent = New System.Windows.Forms.Label()
        Me.LabelCurTax = New System.Windows.Forms.Label()
        Me.txtPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtMoney = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GroupOptPay = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RCash = New System.Windows.Forms.RadioButton()
        Me.RPreCash = New System.Windows.Forms.RadioButton()
        Me.RDept = New System.Windows.Forms.RadioButton()
        Me.lbDiscount = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtTotalTax = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GroupCash = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lbDeposit = New System.Windows.Forms.Label()
        Me.RFromDeposit = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.RDeposit = New System.Windows.Forms.RadioButton()
        Me.LabelCurMoneyBack = New System.Windows.Forms.Label()
        Me.LabelMoneyBack = New System.Windows.Forms.Label()
        Me.txtMoneyBack = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.RPayCash = New System.Windows.Forms.RadioButton()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboTax = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtMPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grbProductDetail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TabProduct = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.PanelPayMent = New System.Windows.Forms.Panel()
        Me.txttienTTCK = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboCurrCK = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtCongno = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtMathe = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPhicathe = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cboloaithe = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cbotaikhoan = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chCathe = New System.Windows.Forms.CheckBox()
        Me.chChuyenkhoan = New System.Windows.Forms.CheckBox()
        Me.txtchuyenkhoan = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chTienmat = New System.Windows.Forms.CheckBox()
        Me.txtThanhtoan = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboCurrTM = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTienmat = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelCurEndTotal = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTotalDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelCurTotalDiscount = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbSerial = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.PanelSearch = New System.Windows.Forms.Panel()
        Me.txtBarcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.PanelGiaBQ = New System.Windows.Forms.Panel()
        Me.txtBQAll = New System.Windows.Forms.TextBox()
        Me.txtBQ = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txtQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblton = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboPrice = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lbProduct = New System.Windows.Forms.Label()
        Me.GroupDetail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chkNoFilterProduct = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter()
        Me.GroupListProduct = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RCodeName = New System.Windows.Forms.RadioButton()
        Me.RProductName = New System.Windows.Forms.RadioButton()
        Me.RProductID = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Ch2 = New System.Windows.Forms.CheckBox()
        Me.ckViewImage = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.pnImage = New System.Windows.Forms.Panel()
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txtFind2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtFind1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboStore = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lbStore = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBottom1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblPriceNearest = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBottom2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChNote = New System.Windows.Forms.CheckBox()
        Me.LableBottom = New Infragistics.Win.Misc.UltraLabel()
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
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPaymentNearest = New Infragistics.Win.Misc.UltraLabel()
        Me.bntTest = New System.Windows.Forms.Button()
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton()
        Me.bntSAVE = New Infragistics.Win.Misc.UltraButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctMenuIncome = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_ViewIncome = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DelIncome = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.bntIncome = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtDebug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GridStoreKM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboNVGiao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchangeVND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjectID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSymbolInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.txtQuoteIDchar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverableAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayableAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchaseIDchar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.GridDetailPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_m_Commission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupOptPay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupOptPay.SuspendLayout()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCash.SuspendLayout()
        CType(Me.txtMoneyBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProductDetail.SuspendLayout()
        CType(Me.TabProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabProduct.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.PanelPayMent.SuspendLayout()
        CType(Me.txttienTTCK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCongno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMathe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhicathe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtchuyenkhoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTienmat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.cmbSerial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSearch.SuspendLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGiaBQ.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDetail.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.GroupListProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupListProduct.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.pnImage.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom1.SuspendLayout()
        CType(Me.GroupBottom2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom2.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuProduct.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        Me.ctMenuIncome.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtDebug)
        Me.UltraTabPageControl1.Controls.Add(Me.GridUnit)
        Me.UltraTabPageControl1.Controls.Add(Me.GridStore)
        Me.UltraTabPageControl1.Controls.Add(Me.grid)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(880, 205)
        '
        'txtDebug
        '
        Me.txtDebug.Location = New System.Drawing.Point(259, 37)
        Me.txtDebug.Multiline = True
        Me.txtDebug.Name = "txtDebug"
        Me.txtDebug.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDebug.Size = New System.Drawing.Size(350, 130)
        Me.txtDebug.TabIndex = 55
        Me.txtDebug.Visible = False
        '
        'GridUnit
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance21
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.GridUnit.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance57
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(79, 70)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(167, 47)
        Me.GridUnit.TabIndex = 4
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'GridStore
        '
        Appearance40.BackColor = System.Drawing.Color.White
        Appearance40.ForeColor = System.Drawing.Color.Navy
        Me.GridStore.DisplayLayout.Appearance = Appearance40
        Me.GridStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.GridStore.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridStore.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.GridStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridStore.Location = New System.Drawing.Point(282, 52)
        Me.GridStore.Name = "GridStore"
        Me.GridStore.Size = New System.Drawing.Size(167, 47)
        Me.GridStore.TabIndex = 6
        Me.GridStore.Text = "UltraDropDown1"
        Me.GridStore.Visible = False
        '
        'grid
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance17
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance52
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance56.BackColor = System.Drawing.Color.RoyalBlue
        Appearance56.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance56
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance88
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance26
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance70
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.TextHAlignAsString = "Left"
        Appearance34.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance89.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance89
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance15
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 20
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance76.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance76.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance76
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(0, 0)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(880, 205)
        Me.grid.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.grid, "Danh sách hàng bán")
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridStoreKM)
        Me.UltraTabPageControl2.Controls.Add(Me.GridService)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(885, 205)
        '
        'GridStoreKM
        '
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.ForeColor = System.Drawing.Color.Navy
        Me.GridStoreKM.DisplayLayout.Appearance = Appearance47
        Me.GridStoreKM.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.GridStoreKM.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GridStoreKM.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridStoreKM.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridStoreKM.DisplayLayout.Override.HeaderAppearance = Appearance48
        Me.GridStoreKM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridStoreKM.Location = New System.Drawing.Point(284, 62)
        Me.GridStoreKM.Name = "GridStoreKM"
        Me.GridStoreKM.Size = New System.Drawing.Size(167, 47)
        Me.GridStoreKM.TabIndex = 7
        Me.GridStoreKM.Text = "UltraDropDown1"
        Me.GridStoreKM.Visible = False
        '
        'GridService
        '
        Appearance24.BackColor = System.Drawing.Color.White
        Me.GridService.DisplayLayout.Appearance = Appearance24
        Me.GridService.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand8.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand8.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand8.Override.RowAppearance = Appearance49
        Me.GridService.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.GridService.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridService.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridService.DisplayLayout.GroupByBox.Hidden = True
        Me.GridService.DisplayLayout.InterBandSpacing = 10
        Me.GridService.DisplayLayout.MaxColScrollRegions = 1
        Me.GridService.DisplayLayout.MaxRowScrollRegions = 1
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridService.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance87.BackColor = System.Drawing.Color.RoyalBlue
        Appearance87.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.ForeColor = System.Drawing.Color.White
        Me.GridService.DisplayLayout.Override.ActiveRowAppearance = Appearance87
        Me.GridService.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GridService.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridService.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.GridService.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Me.GridService.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridService.DisplayLayout.Override.FilterCellAppearanceActive = Appearance81
        Me.GridService.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridService.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridService.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.GridService.DisplayLayout.Override.FilterOperatorDropDownItems = Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match
        Me.GridService.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridService.DisplayLayout.Override.FilterRowAppearance = Appearance63
        Me.GridService.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.TextHAlignAsString = "Left"
        Appearance71.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridService.DisplayLayout.Override.HeaderAppearance = Appearance71
        Me.GridService.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance72.BackColor = System.Drawing.Color.AliceBlue
        Me.GridService.DisplayLayout.Override.RowAlternateAppearance = Appearance72
        Appearance74.BackColor = System.Drawing.Color.AliceBlue
        Appearance74.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridService.DisplayLayout.Override.RowSelectorAppearance = Appearance74
        Me.GridService.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridService.DisplayLayout.Override.RowSelectorWidth = 20
        Me.GridService.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance82.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.ForeColor = System.Drawing.Color.Black
        Me.GridService.DisplayLayout.Override.SelectedRowAppearance = Appearance82
        Me.GridService.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridService.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridService.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridService.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridService.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridService.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridService.Location = New System.Drawing.Point(0, 35)
        Me.GridService.Name = "GridService"
        Me.GridService.Size = New System.Drawing.Size(885, 170)
        Me.GridService.TabIndex = 1
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox2.Controls.Add(Me.chConfirmDiscount)
        Me.UltraGroupBox2.Controls.Add(Me.btnCalDiscount)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.HeaderPosition = CType(8, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(885, 35)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'chConfirmDiscount
        '
        Me.chConfirmDiscount.AutoSize = True
        Me.chConfirmDiscount.BackColor = System.Drawing.Color.Transparent
        Me.chConfirmDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chConfirmDiscount.Location = New System.Drawing.Point(155, 9)
        Me.chConfirmDiscount.Name = "chConfirmDiscount"
        Me.chConfirmDiscount.Size = New System.Drawing.Size(146, 17)
        Me.chConfirmDiscount.TabIndex = 1
        Me.chConfirmDiscount.Text = "Xác nhận khuyến mãi"
        Me.chConfirmDiscount.UseVisualStyleBackColor = False
        Me.chConfirmDiscount.Visible = False
        '
        'btnCalDiscount
        '
        Appearance83.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance83.BackColor2 = System.Drawing.Color.White
        Appearance83.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance83.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.ForeColor = System.Drawing.Color.Black
        Appearance83.Image = My.Resources.Resources.yes32x32_24_bit
        Me.btnCalDiscount.Appearance = Appearance83
        Me.btnCalDiscount.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance84.BackColor = System.Drawing.Color.Yellow
        Appearance84.BackColor2 = System.Drawing.Color.White
        Appearance84.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnCalDiscount.HotTrackAppearance = Appearance84
        Me.btnCalDiscount.Location = New System.Drawing.Point(4, 4)
        Me.btnCalDiscount.Name = "btnCalDiscount"
        Appearance85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance85.BackColor2 = System.Drawing.Color.White
        Appearance85.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnCalDiscount.PressedAppearance = Appearance85
        Me.btnCalDiscount.Size = New System.Drawing.Size(146, 26)
        Me.btnCalDiscount.TabIndex = 0
        Me.btnCalDiscount.Text = "Tính tự động CK-KM"
        Me.ToolTip1.SetToolTip(Me.btnCalDiscount, "Kiểm tra chương trình chiết khấu-khuyến mãi áp dụng cho phiếu xuất hàng.")
        Me.btnCalDiscount.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCalDiscount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.bntHisSale)
        Me.UltraTabPageControl5.Controls.Add(Me.lbnvgiao)
        Me.UltraTabPageControl5.Controls.Add(Me.cboNVGiao)
        Me.UltraTabPageControl5.Controls.Add(Me.txtChar)
        Me.UltraTabPageControl5.Controls.Add(Me.txtCardNo)
        Me.UltraTabPageControl5.Controls.Add(Me.Label27)
        Me.UltraTabPageControl5.Controls.Add(Me.lbKyHieuHD)
        Me.UltraTabPageControl5.Controls.Add(Me.Label26)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.CboObjectGroup)
        Me.UltraTabPageControl5.Controls.Add(Me.cboListCurr)
        Me.UltraTabPageControl5.Controls.Add(Me.lbListCurr)
        Me.UltraTabPageControl5.Controls.Add(Me.lbExt2VND)
        Me.UltraTabPageControl5.Controls.Add(Me.txtExchangeVND)
        Me.UltraTabPageControl5.Controls.Add(Me.lblStore1)
        Me.UltraTabPageControl5.Controls.Add(Me.cboStore1)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkGroupObject)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObjectID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtInvoice)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.dtOrderDate)
        Me.UltraTabPageControl5.Controls.Add(Me.txtSymbolInvoice)
        Me.UltraTabPageControl5.Controls.Add(Me.Label28)
        Me.UltraTabPageControl5.Controls.Add(Me.Label17)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMemo)
        Me.UltraTabPageControl5.Controls.Add(Me.cboPaymentTerm)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkPaymentTerm)
        Me.UltraTabPageControl5.Controls.Add(Me.lblInvoice)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.cboContact)
        Me.UltraTabPageControl5.Controls.Add(Me.lblContact)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAddress)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
