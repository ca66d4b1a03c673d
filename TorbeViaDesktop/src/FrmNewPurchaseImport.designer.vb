Imports Infragistics.Win.UltraWinGrid
Partial Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntImportexcel")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntImportexcel")
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtSIDFromHQ = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LinkGroupObject = New System.Windows.Forms.LinkLabel()
        Me.CboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.chkinspect = New System.Windows.Forms.CheckBox()
        Me.cboPaymentTerm = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LinkEmployee = New System.Windows.Forms.LinkLabel()
        Me.LinkObject = New System.Windows.Forms.LinkLabel()
        Me.LinkPaymentTerm = New System.Windows.Forms.LinkLabel()
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.dtpOrderDate = New System.Windows.Forms.DateTimePicker()
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chFinish = New System.Windows.Forms.CheckBox()
        Me.txtChar = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtpCreateDate = New System.Windows.Forms.DateTimePicker()
        Me.cboContact = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnCopy1 = New Infragistics.Win.Misc.UltraButton()
        Me.btnCopy2 = New Infragistics.Win.Misc.UltraButton()
        Me.txtDeliverableAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPayableAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RProduct = New System.Windows.Forms.RadioButton()
        Me.RNumber = New System.Windows.Forms.RadioButton()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNote = New System.Windows.Forms.RichTextBox()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtStatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grbProductDetail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LabelCount = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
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
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtPrice = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblton = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lbProduct = New System.Windows.Forms.Label()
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Ch2 = New System.Windows.Forms.CheckBox()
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
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.txtSIDFromHQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.txtDeliverableAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayableAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProductDetail.SuspendLayout()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSearch.SuspendLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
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
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuProduct.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        Me.SuspendLayout()
        'UltraTabPageControl5
        Me.UltraTabPageControl5.Controls.Add(Me.txtSIDFromHQ)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkGroupObject)
        Me.UltraTabPageControl5.Controls.Add(Me.CboObjectGroup)
        Me.UltraTabPageControl5.Controls.Add(Me.chkinspect)
        Me.UltraTabPageControl5.Controls.Add(Me.cboPaymentTerm)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkPaymentTerm)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label47)
        Me.UltraTabPageControl5.Controls.Add(Me.dtpOrderDate)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.chFinish)
        Me.UltraTabPageControl5.Controls.Add(Me.txtChar)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.Label16)
        Me.UltraTabPageControl5.Controls.Add(Me.dtpCreateDate)
        Me.UltraTabPageControl5.Controls.Add(Me.cboContact)
        Me.UltraTabPageControl5.Controls.Add(Me.Label8)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.Label6)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(745, 131)
        'txtSIDFromHQ
        Appearance1.TextHAlignAsString = "Right"
        Me.txtSIDFromHQ.Appearance = Appearance1
        Me.txtSIDFromHQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSIDFromHQ.Location = New System.Drawing.Point(718, 26)
        Me.txtSIDFromHQ.MaxLength = 8
        Me.txtSIDFromHQ.Name = "txtSIDFromHQ"
        Me.txtSIDFromHQ.Size = New System.Drawing.Size(24, 22)
        Me.txtSIDFromHQ.TabIndex = 25
        Me.txtSIDFromHQ.Visible = False
        'LinkGroupObject
        Me.LinkGroupObject.AutoSize = True
        Me.LinkGroupObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkGroupObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroupObject.Location = New System.Drawing.Point(2, 31)
        Me.LinkGroupObject.Name = "LinkGroupObject"
        Me.LinkGroupObject.Size = New System.Drawing.Size(75, 13)
        Me.LinkGroupObject.TabIndex = 23
        Me.LinkGroupObject.TabStop = True
        Me.LinkGroupObject.Text = "Nhóm NCC (*)"
        'CboObjectGroup
        Me.CboObjectGroup.AutoEdit = False
        Me.CboObjectGroup.AutoSize = False
        Me.CboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboObjectGroup.DisplayLayout.Appearance = Appearance2
        Me.CboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.CboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.CboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.CboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.CboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance9
        Me.CboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.CboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.CboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.CboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance12
        Me.CboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.CboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboObjectGroup.Location = New System.Drawing.Point(94, 29)
        Me.CboObjectGroup.Name = "CboObjectGroup"
        Me.CboObjectGroup.Size = New System.Drawing.Size(361, 22)
        Me.CboObjectGroup.TabIndex = 24
        'chkinspect
        Me.chkinspect.AutoSize = True
        Me.chkinspect.BackColor = System.Drawing.Color.Transparent
        Me.chkinspect.Enabled = False
        Me.chkinspect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkinspect.Location = New System.Drawing.Point(657, 31)
        Me.chkinspect.Name = "chkinspect"
        Me.chkinspect.Size = New System.Drawing.Size(55, 17)
        Me.chkinspect.TabIndex = 22
        Me.chkinspect.Text = "Duyệt"
        Me.chkinspect.UseVisualStyleBackColor = False
        'cboPaymentTerm
        Me.cboPaymentTerm.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPaymentTerm.DisplayLayout.Appearance = Appearance14
        Me.cboPaymentTerm.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.cboPaymentTerm.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboPaymentTerm.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPaymentTerm.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.cboPaymentTerm.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPaymentTerm.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPaymentTerm.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPaymentTerm.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.cboPaymentTerm.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPaymentTerm.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPaymentTerm.DisplayLayout.Override.CellAppearance = Appearance21
        Me.cboPaymentTerm.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPaymentTerm.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.TextHAlignAsString = "Left"
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.cboPaymentTerm.DisplayLayout.Override.RowAppearance = Appearance24
        Me.cboPaymentTerm.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPaymentTerm.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.cboPaymentTerm.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPaymentTerm.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPaymentTerm.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPaymentTerm.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPaymentTerm.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPaymentTerm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentTerm.Location = New System.Drawing.Point(507, 103)
        Me.cboPaymentTerm.Name = "cboPaymentTerm"
        Me.cboPaymentTerm.Size = New System.Drawing.Size(232, 22)
        Me.cboPaymentTerm.TabIndex = 20
        'cboEmployee
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance26
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance33
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance35.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance36
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance37
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(94, 103)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(279, 23)
        Me.cboEmployee.TabIndex = 18
        'LinkEmployee
        Me.LinkEmployee.AutoSize = True
        Me.LinkEmployee.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmployee.Location = New System.Drawing.Point(2, 105)
        Me.LinkEmployee.Name = "LinkEmployee"
        Me.LinkEmployee.Size = New System.Drawing.Size(72, 13)
        Me.LinkEmployee.TabIndex = 17
        Me.LinkEmployee.TabStop = True
        Me.LinkEmployee.Text = "Nhân viên (*)"
        Me.LinkEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LinkObject
        Me.LinkObject.AutoSize = True
        Me.LinkObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkObject.Location = New System.Drawing.Point(2, 56)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(89, 13)
        Me.LinkObject.TabIndex = 10
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Nhà cung cấp (*)"
        'LinkPaymentTerm
        Me.LinkPaymentTerm.AutoSize = True
        Me.LinkPaymentTerm.BackColor = System.Drawing.Color.Transparent
        Me.LinkPaymentTerm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkPaymentTerm.Location = New System.Drawing.Point(384, 106)
        Me.LinkPaymentTerm.Name = "LinkPaymentTerm"
        Me.LinkPaymentTerm.Size = New System.Drawing.Size(113, 13)
        Me.LinkPaymentTerm.TabIndex = 19
        Me.LinkPaymentTerm.TabStop = True
        Me.LinkPaymentTerm.Text = "Kỳ hạn thanh toán (*)"
        'txtNumID
        Appearance38.BackColor = System.Drawing.Color.White
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = Appearance38
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(94, 4)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(53, 22)
        Me.txtNumID.TabIndex = 1
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(440, 7)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(97, 13)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "Dự kiến nhận hàng"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'dtpOrderDate
        Me.dtpOrderDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpOrderDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOrderDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOrderDate.Location = New System.Drawing.Point(542, 5)
        Me.dtpOrderDate.Name = "dtpOrderDate"
        Me.dtpOrderDate.Size = New System.Drawing.Size(105, 22)
        Me.dtpOrderDate.TabIndex = 9
        'txtDateID
        Appearance39.BackColor = System.Drawing.Color.LemonChiffon
        Appearance39.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = Appearance39
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(150, 4)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(106, 22)
        Me.txtDateID.TabIndex = 2
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Số phiếu (*)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'chFinish
        Me.chFinish.AutoSize = True
        Me.chFinish.BackColor = System.Drawing.Color.Transparent
        Me.chFinish.Enabled = False
        Me.chFinish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFinish.Location = New System.Drawing.Point(657, 9)
        Me.chFinish.Name = "chFinish"
        Me.chFinish.Size = New System.Drawing.Size(82, 17)
        Me.chFinish.TabIndex = 5
        Me.chFinish.Text = "Hoàn thành"
        Me.chFinish.UseVisualStyleBackColor = False
        'txtChar
        Me.txtChar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChar.Location = New System.Drawing.Point(542, 29)
        Me.txtChar.MaxLength = 50
        Me.txtChar.Name = "txtChar"
        Me.txtChar.Size = New System.Drawing.Size(105, 22)
        Me.txtChar.TabIndex = 7
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(260, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày lập(*)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(477, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Chứng từ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'dtpCreateDate
        Me.dtpCreateDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpCreateDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCreateDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCreateDate.Location = New System.Drawing.Point(329, 4)
        Me.dtpCreateDate.Name = "dtpCreateDate"
        Me.dtpCreateDate.Size = New System.Drawing.Size(105, 22)
        Me.dtpCreateDate.TabIndex = 4
        'cboContact
        Me.cboContact.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboContact.DisplayLayout.Appearance = Appearance40
        Me.cboContact.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.ColHeadersVisible = False
        Me.cboContact.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboContact.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboContact.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.GroupByBox.Appearance = Appearance41
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboContact.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance42
        Me.cboContact.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.BackColor2 = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboContact.DisplayLayout.GroupByBox.PromptAppearance = Appearance43
        Me.cboContact.DisplayLayout.MaxColScrollRegions = 1
        Me.cboContact.DisplayLayout.MaxRowScrollRegions = 1
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboContact.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboContact.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.cboContact.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboContact.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.Override.CardAreaAppearance = Appearance46
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboContact.DisplayLayout.Override.CellAppearance = Appearance47
        Me.cboContact.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboContact.DisplayLayout.Override.CellPadding = 0
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.Override.GroupByRowAppearance = Appearance48
        Appearance49.TextHAlignAsString = "Left"
        Me.cboContact.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.cboContact.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboContact.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.cboContact.DisplayLayout.Override.RowAppearance = Appearance50
        Me.cboContact.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboContact.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.cboContact.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboContact.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboContact.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboContact.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboContact.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboContact.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboContact.Location = New System.Drawing.Point(542, 54)
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(197, 23)
        Me.cboContact.TabIndex = 13
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(462, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Người liên hệ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cboObject
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance52
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance53
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance55.BackColor2 = System.Drawing.SystemColors.Control
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance57
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance58
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance59
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance60.BackColor = System.Drawing.SystemColors.Control
        Appearance60.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance60.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance60
        Appearance61.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance61
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance62
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance63
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(94, 54)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(361, 23)
        Me.cboObject.TabIndex = 11
        'txtAddress
        Appearance64.BackColor = System.Drawing.Color.White
        Me.txtAddress.Appearance = Appearance64
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(94, 79)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(480, 22)
        Me.txtAddress.TabIndex = 15
        Me.txtAddress.TabStop = False
        'txtPhone
        Appearance65.BackColor = System.Drawing.Color.White
        Me.txtPhone.Appearance = Appearance65
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(577, 79)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(162, 22)
        Me.txtPhone.TabIndex = 16
        Me.txtPhone.TabStop = False
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(2, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Địa chỉ-ĐT"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'UltraTabPageControl6
        Me.UltraTabPageControl6.Controls.Add(Me.btnCopy1)
        Me.UltraTabPageControl6.Controls.Add(Me.btnCopy2)
        Me.UltraTabPageControl6.Controls.Add(Me.txtDeliverableAddress)
        Me.UltraTabPageControl6.Controls.Add(Me.Label14)
        Me.UltraTabPageControl6.Controls.Add(Me.txtPayableAddress)
        Me.UltraTabPageControl6.Controls.Add(Me.Label13)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(750, 131)
        'btnCopy1
        Appearance66.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance66.BackColor2 = System.Drawing.Color.White
        Appearance66.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance66.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance66.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCopy1.Appearance = Appearance66
        Me.btnCopy1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance67.BackColor = System.Drawing.Color.Yellow
        Appearance67.BackColor2 = System.Drawing.Color.White
        Appearance67.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnCopy1.HotTrackAppearance = Appearance67
        Me.btnCopy1.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnCopy1.Location = New System.Drawing.Point(445, 12)
        Me.btnCopy1.Name = "btnCopy1"
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance68.BackColor2 = System.Drawing.Color.White
        Appearance68.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnCopy1.PressedAppearance = Appearance68
        Me.btnCopy1.Size = New System.Drawing.Size(25, 23)
        Me.btnCopy1.TabIndex = 48
        Me.btnCopy1.Text = "..."
        Me.btnCopy1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopy1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'btnCopy2
        Appearance69.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance69.BackColor2 = System.Drawing.Color.White
        Appearance69.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance69.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance69.FontData.BoldAsString = "True"
        Appearance69.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance69.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCopy2.Appearance = Appearance69
        Me.btnCopy2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance70.BackColor = System.Drawing.Color.Yellow
        Appearance70.BackColor2 = System.Drawing.Color.White
        Appearance70.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnCopy2.HotTrackAppearance = Appearance70
        Me.btnCopy2.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnCopy2.Location = New System.Drawing.Point(445, 56)
        Me.btnCopy2.Name = "btnCopy2"
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.White
        Appearance71.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnCopy2.PressedAppearance = Appearance71
        Me.btnCopy2.Size = New System.Drawing.Size(25, 23)
        Me.btnCopy2.TabIndex = 50
        Me.btnCopy2.Text = "..."
        Me.btnCopy2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopy2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'txtDeliverableAddress
        Me.txtDeliverableAddress.Location = New System.Drawing.Point(89, 7)
        Me.txtDeliverableAddress.MaxLength = 50
        Me.txtDeliverableAddress.Multiline = True
        Me.txtDeliverableAddress.Name = "txtDeliverableAddress"
        Me.txtDeliverableAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDeliverableAddress.Size = New System.Drawing.Size(350, 39)
        Me.txtDeliverableAddress.TabIndex = 47
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(5, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 13)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "ĐC thanh toán"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtPayableAddress
        Me.txtPayableAddress.Location = New System.Drawing.Point(89, 52)
        Me.txtPayableAddress.MaxLength = 50
        Me.txtPayableAddress.Multiline = True
        Me.txtPayableAddress.Name = "txtPayableAddress"
        Me.txtPayableAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPayableAddress.Size = New System.Drawing.Size(350, 39)
        Me.txtPayableAddress.TabIndex = 49
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(5, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "ĐC giao hàng"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'UltraGroupBox2
        Me.UltraGroupBox2.Controls.Add(Me.RProduct)
        Me.UltraGroupBox2.Controls.Add(Me.RNumber)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.Location = New System.Drawing.Point(492, 13)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(153, 56)
        Me.UltraGroupBox2.TabIndex = 53
        Me.UltraGroupBox2.Visible = False
        'RProduct
        Me.RProduct.AutoSize = True
        Me.RProduct.BackColor = System.Drawing.Color.Transparent
        Me.RProduct.Checked = True
        Me.RProduct.Location = New System.Drawing.Point(9, 8)
        Me.RProduct.Name = "RProduct"
        Me.RProduct.Size = New System.Drawing.Size(128, 17)
        Me.RProduct.TabIndex = 51
        Me.RProduct.TabStop = True
        Me.RProduct.Text = "Chiết khấu theo hàng"
        Me.RProduct.UseVisualStyleBackColor = False
        'RNumber
        Me.RNumber.AutoSize = True
        Me.RNumber.BackColor = System.Drawing.Color.Transparent
        Me.RNumber.Location = New System.Drawing.Point(9, 30)
        Me.RNumber.Name = "RNumber"
        Me.RNumber.Size = New System.Drawing.Size(130, 17)
        Me.RNumber.TabIndex = 52
        Me.RNumber.Text = "Chiết khấu theo phiếu"
        Me.RNumber.UseVisualStyleBackColor = False
        'UltraTabPageControl7
        Me.UltraTabPageControl7.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(750, 131)
        'txtNote
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(750, 131)
        Me.txtNote.TabIndex = 9
        Me.txtNote.Text = ""
        'UltraTabPageControl8
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateEdit)
        Me.UltraTabPageControl8.Controls.Add(Me.Label11)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateCreate)
        Me.UltraTabPageControl8.Controls.Add(Me.Label10)
        Me.UltraTabPageControl8.Controls.Add(Me.txtEditor)
        Me.UltraTabPageControl8.Controls.Add(Me.Label9)
        Me.UltraTabPageControl8.Controls.Add(Me.txtCreator)
        Me.UltraTabPageControl8.Controls.Add(Me.Label5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(750, 131)
        'txtDateEdit
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance72
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(341, 31)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(251, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Ngày hiệu chỉnh"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtDateCreate
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance73
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Location = New System.Drawing.Point(341, 6)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(150, 22)
        Me.txtDateCreate.TabIndex = 3
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(285, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày tạo"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtEditor
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance74
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Location = New System.Drawing.Point(95, 31)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 5
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(4, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Người hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtCreator
        Appearance75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance75
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Location = New System.Drawing.Point(95, 6)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 1
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(4, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Người tạo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtStatus
        Me.txtStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(239, 33)
        Me.txtStatus.MaxLength = 50
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(86, 22)
        Me.txtStatus.TabIndex = 19
        Me.txtStatus.Text = "Đang đặt hàng"
        Me.txtStatus.Visible = False
        'txtSID
        Me.txtSID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSID.Location = New System.Drawing.Point(239, 57)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(42, 22)
        Me.txtSID.TabIndex = 20
        Me.txtSID.Visible = False
        'txtIDSort
        Me.txtIDSort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDSort.Location = New System.Drawing.Point(287, 57)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(36, 22)
        Me.txtIDSort.TabIndex = 21
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        'txtQuantity
        Appearance76.BorderColor = System.Drawing.Color.Red
        Appearance76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance76.TextHAlignAsString = "Right"
        Appearance76.TextVAlignAsString = "Middle"
        Me.txtQuantity.Appearance = Appearance76
        Me.txtQuantity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQuantity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(0, 0)
        Me.txtQuantity.MaxLength = 50
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(44, 23)
        Me.txtQuantity.TabIndex = 0
        Me.txtQuantity.Text = "1"
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.grbProductDetail)
        Me.Panel1.Controls.Add(Me.PanelSearch)
        Me.Panel1.Controls.Add(Me.GroupDetail)
        Me.Panel1.Controls.Add(Me.CollapsibleSplitter1)
        Me.Panel1.Controls.Add(Me.GroupListProduct)
        Me.Panel1.Controls.Add(Me.grpBottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(974, 628)
        Me.Panel1.TabIndex = 1
        'grbProductDetail
        Me.grbProductDetail.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance77.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProductDetail.ContentAreaAppearance = Appearance77
        Me.grbProductDetail.ContentPadding.Bottom = 3
        Me.grbProductDetail.ContentPadding.Top = 3
        Me.grbProductDetail.Controls.Add(Me.GridUnit)
        Me.grbProductDetail.Controls.Add(Me.grid)
        Me.grbProductDetail.Controls.Add(Me.Panel12)
        Me.grbProductDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProductDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbProductDetail.Location = New System.Drawing.Point(0, 244)
        Me.grbProductDetail.Name = "grbProductDetail"
        Me.grbProductDetail.Size = New System.Drawing.Size(751, 348)
        Me.grbProductDetail.TabIndex = 2
        Me.grbProductDetail.Text = "Danh sách hàng đặt"
        'GridUnit
        Appearance78.BackColor = System.Drawing.Color.White
        Appearance78.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance78
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance79.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance79.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance79
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(317, 43)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(241, 47)
        Me.GridUnit.TabIndex = 50
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        'grid
        Appearance80.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance80
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance81
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.Color.RoyalBlue
        Appearance83.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance83
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance84.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance84
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance85
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance86
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance87.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance87.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.TextHAlignAsString = "Left"
        Appearance87.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance87
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance88.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance89.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance89
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = CType(2, Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle)
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 20
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance90.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance90
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(1, 20)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(749, 207)
        Me.grid.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.grid, "Danh sách hàng đặt")
        'Panel12
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Me.LabelCount)
        Me.Panel12.Controls.Add(Me.txtDiscount)
        Me.Panel12.Controls.Add(Me.LabelCurEndTotal)
        Me.Panel12.Controls.Add(Me.LabelCurPercent)
        Me.Panel12.Controls.Add(Me.txtStatus)
        Me.Panel12.Controls.Add(Me.LabelCurTax)
        Me.Panel12.Controls.Add(Me.LabelCurTotalDiscount)
        Me.Panel12.Controls.Add(Me.Label49)
        Me.Panel12.Controls.Add(Me.Label48)
        Me.Panel12.Controls.Add(Me.cboTax)
        Me.Panel12.Controls.Add(Me.txtSID)
        Me.Panel12.Controls.Add(Me.txtMPercent)
        Me.Panel12.Controls.Add(Me.txtIDSort)
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Controls.Add(Me.txtTotalTax)
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.txtEndTotal)
        Me.Panel12.Controls.Add(Me.Label19)
        Me.Panel12.Controls.Add(Me.txtPercent)
        Me.Panel12.Controls.Add(Me.Label18)
        Me.Panel12.Controls.Add(Me.txtTotalDiscount)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(1, 227)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(749, 117)
        Me.Panel12.TabIndex = 3
        'LabelCount
        Appearance91.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelCount.Appearance = Appearance91
        Me.LabelCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCount.Location = New System.Drawing.Point(11, 88)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(200, 19)
        Me.LabelCount.TabIndex = 105
        'txtDiscount
        Me.txtDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance92.BackColor = System.Drawing.Color.White
        Appearance92.ForeColor = System.Drawing.Color.DarkRed
        Appearance92.TextHAlignAsString = "Right"
        Appearance92.TextVAlignAsString = "Middle"
        Me.txtDiscount.Appearance = Appearance92
        Me.txtDiscount.BackColor = System.Drawing.Color.White
        Me.txtDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.Location = New System.Drawing.Point(11, 30)
        Me.txtDiscount.MaxLength = 50
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(104, 25)
        Me.txtDiscount.TabIndex = 101
        Me.txtDiscount.Text = "0"
        Me.txtDiscount.Visible = False
        'LabelCurEndTotal
        Me.LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurEndTotal.AutoSize = True
        Me.LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurEndTotal.Location = New System.Drawing.Point(709, 90)
        Me.LabelCurEndTotal.Name = "LabelCurEndTotal"
        Me.LabelCurEndTotal.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurEndTotal.TabIndex = 15
        Me.LabelCurEndTotal.Text = "VND"
        Me.LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LabelCurPercent
        Me.LabelCurPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurPercent.AutoSize = True
        Me.LabelCurPercent.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurPercent.Location = New System.Drawing.Point(709, 64)
        Me.LabelCurPercent.Name = "LabelCurPercent"
        Me.LabelCurPercent.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurPercent.TabIndex = 12
        Me.LabelCurPercent.Text = "VND"
        Me.LabelCurPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LabelCurTax
        Me.LabelCurTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTax.AutoSize = True
        Me.LabelCurTax.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTax.Location = New System.Drawing.Point(709, 37)
        Me.LabelCurTax.Name = "LabelCurTax"
        Me.LabelCurTax.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurTax.TabIndex = 7
        Me.LabelCurTax.Text = "VND"
        Me.LabelCurTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LabelCurTotalDiscount
        Me.LabelCurTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTotalDiscount.AutoSize = True
        Me.LabelCurTotalDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTotalDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTotalDiscount.Location = New System.Drawing.Point(709, 9)
        Me.LabelCurTotalDiscount.Name = "LabelCurTotalDiscount"
        Me.LabelCurTotalDiscount.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurTotalDiscount.TabIndex = 2
        Me.LabelCurTotalDiscount.Text = "VND"
        Me.LabelCurTotalDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label49
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(579, 63)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(20, 16)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "%"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label48
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(579, 36)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 16)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "%"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cboTax
        Me.cboTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance93.ForeColor = System.Drawing.Color.DarkRed
        Appearance93.TextHAlignAsString = "Right"
        Me.cboTax.Appearance = Appearance93
        Me.cboTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance94.FontData.SizeInPoints = 12.0!
        Appearance94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance94.TextHAlignAsString = "Right"
        Me.cboTax.ItemAppearance = Appearance94
        Me.cboTax.Location = New System.Drawing.Point(511, 33)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(65, 25)
        Me.cboTax.SyncWithCurrencyManager = False
        Me.cboTax.TabIndex = 4
        'txtMPercent
        Me.txtMPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance95.BackColor = System.Drawing.Color.White
        Appearance95.ForeColor = System.Drawing.Color.DarkRed
        Appearance95.TextHAlignAsString = "Right"
        Appearance95.TextVAlignAsString = "Middle"
        Me.txtMPercent.Appearance = Appearance95
        Me.txtMPercent.BackColor = System.Drawing.Color.White
        Me.txtMPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPercent.Location = New System.Drawing.Point(602, 60)
        Me.txtMPercent.MaxLength = 50
        Me.txtMPercent.Name = "txtMPercent"
        Me.txtMPercent.Size = New System.Drawing.Size(104, 25)
        Me.txtMPercent.TabIndex = 11
        Me.txtMPercent.Text = "0"
        'Label7
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(432, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Thuế"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtTotalTax
        Me.txtTotalTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance96.BackColor = System.Drawing.Color.LemonChiffon
        Appearance96.ForeColor = System.Drawing.Color.DarkRed
        Appearance96.TextHAlignAsString = "Right"
        Appearance96.TextVAlignAsString = "Middle"
        Me.txtTotalTax.Appearance = Appearance96
        Me.txtTotalTax.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalTax.Location = New System.Drawing.Point(602, 33)
        Me.txtTotalTax.MaxLength = 50
        Me.txtTotalTax.Name = "txtTotalTax"
        Me.txtTotalTax.Size = New System.Drawing.Size(104, 25)
        Me.txtTotalTax.TabIndex = 6
        Me.txtTotalTax.Text = "0"
        'Label12
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(432, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 16)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Tổng cộng"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtEndTotal
        Me.txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance97.BackColor = System.Drawing.Color.Red
        Appearance97.ForeColor = System.Drawing.Color.Yellow
        Appearance97.TextHAlignAsString = "Right"
        Appearance97.TextVAlignAsString = "Middle"
        Me.txtEndTotal.Appearance = Appearance97
        Me.txtEndTotal.BackColor = System.Drawing.Color.Red
        Me.txtEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTotal.Location = New System.Drawing.Point(511, 87)
        Me.txtEndTotal.MaxLength = 50
        Me.txtEndTotal.Name = "txtEndTotal"
        Me.txtEndTotal.ReadOnly = True
        Me.txtEndTotal.Size = New System.Drawing.Size(195, 25)
        Me.txtEndTotal.TabIndex = 14
        Me.txtEndTotal.TabStop = False
        Me.txtEndTotal.Text = "0"
        'Label19
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(432, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 16)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Giảm giá"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtPercent
        Me.txtPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance98.BackColor = System.Drawing.Color.White
        Appearance98.ForeColor = System.Drawing.Color.DarkRed
        Appearance98.TextHAlignAsString = "Right"
        Appearance98.TextVAlignAsString = "Middle"
        Me.txtPercent.Appearance = Appearance98
        Me.txtPercent.BackColor = System.Drawing.Color.White
        Me.txtPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercent.Location = New System.Drawing.Point(511, 60)
        Me.txtPercent.MaxLength = 50
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.Size = New System.Drawing.Size(65, 25)
        Me.txtPercent.TabIndex = 9
        Me.txtPercent.Text = "0"
        'Label18
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(432, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Thành tiền "
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtTotalDiscount
        Me.txtTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance99.BackColor = System.Drawing.Color.LemonChiffon
        Appearance99.ForeColor = System.Drawing.Color.DarkRed
        Appearance99.TextHAlignAsString = "Right"
        Appearance99.TextVAlignAsString = "Middle"
        Me.txtTotalDiscount.Appearance = Appearance99
        Me.txtTotalDiscount.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDiscount.Location = New System.Drawing.Point(511, 6)
        Me.txtTotalDiscount.MaxLength = 50
        Me.txtTotalDiscount.Name = "txtTotalDiscount"
        Me.txtTotalDiscount.ReadOnly = True
        Me.txtTotalDiscount.Size = New System.Drawing.Size(195, 25)
        Me.txtTotalDiscount.TabIndex = 1
        Me.txtTotalDiscount.TabStop = False
        Me.txtTotalDiscount.Text = "0"
        'PanelSearch
        Me.PanelSearch.BackColor = System.Drawing.Color.Transparent
        Me.PanelSearch.Controls.Add(Me.txtBarcode)
        Me.PanelSearch.Controls.Add(Me.Panel7)
        Me.PanelSearch.Controls.Add(Me.Panel8)
        Me.PanelSearch.Controls.Add(Me.Panel6)
        Me.PanelSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSearch.Location = New System.Drawing.Point(0, 184)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.PanelSearch.Size = New System.Drawing.Size(751, 60)
        Me.PanelSearch.TabIndex = 1
        'txtBarcode
        Me.txtBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(97, 5)
        Me.txtBarcode.MaxLength = 50
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBarcode.Size = New System.Drawing.Size(448, 50)
        Me.txtBarcode.TabIndex = 1
        'Panel7
        Me.Panel7.Controls.Add(Me.txtPrice)
        Me.Panel7.Controls.Add(Me.Panel2)
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(545, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Panel7.Size = New System.Drawing.Size(155, 50)
        Me.Panel7.TabIndex = 2
        'txtPrice
        Appearance100.BorderColor = System.Drawing.Color.Red
        Appearance100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance100.TextHAlignAsString = "Right"
        Appearance100.TextVAlignAsString = "Middle"
        Me.txtPrice.Appearance = Appearance100
        Me.txtPrice.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtPrice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.Location = New System.Drawing.Point(3, 27)
        Me.txtPrice.MaxLength = 50
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(152, 23)
        Me.txtPrice.TabIndex = 5
        Me.txtPrice.Text = "1"
        'Panel2
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(152, 4)
        Me.Panel2.TabIndex = 5
        'Panel3
        Me.Panel3.Controls.Add(Me.txtQuantity)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.lblton)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(152, 23)
        Me.Panel3.TabIndex = 4
        'Panel4
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(44, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(4, 23)
        Me.Panel4.TabIndex = 1
        'lblton
        Appearance101.BackColor = System.Drawing.Color.LemonChiffon
        Appearance101.BorderColor = System.Drawing.Color.DarkGray
        Appearance101.ForeColor = System.Drawing.Color.Red
        Appearance101.TextHAlignAsString = "Right"
        Appearance101.TextVAlignAsString = "Middle"
        Me.lblton.Appearance = Appearance101
        Me.lblton.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblton.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblton.Location = New System.Drawing.Point(48, 0)
        Me.lblton.Name = "lblton"
        Me.lblton.Size = New System.Drawing.Size(104, 23)
        Me.lblton.TabIndex = 0
        'Panel8
        Me.Panel8.Controls.Add(Me.btnAdd)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(700, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Panel8.Size = New System.Drawing.Size(51, 50)
        Me.Panel8.TabIndex = 3
        'btnAdd
        Appearance102.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance102.BackColor2 = System.Drawing.Color.White
        Appearance102.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance102.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance102.FontData.BoldAsString = "True"
        Appearance102.Image = My.Resources.Resources.down
        Appearance102.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance102.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance102
        Me.btnAdd.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance103.BackColor = System.Drawing.Color.Yellow
        Appearance103.BackColor2 = System.Drawing.Color.White
        Appearance103.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAdd.HotTrackAppearance = Appearance103
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAdd.Location = New System.Drawing.Point(3, 0)
        Me.btnAdd.Name = "btnAdd"
        Appearance104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance104.BackColor2 = System.Drawing.Color.White
        Appearance104.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnAdd.PressedAppearance = Appearance104
        Me.btnAdd.Size = New System.Drawing.Size(48, 50)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Panel6
        Me.Panel6.Controls.Add(Me.lbProduct)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Panel6.Size = New System.Drawing.Size(97, 50)
        Me.Panel6.TabIndex = 0
        'lbProduct
        Me.lbProduct.BackColor = System.Drawing.Color.Transparent
        Me.lbProduct.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProduct.Location = New System.Drawing.Point(7, 3)
        Me.lbProduct.Name = "lbProduct"
        Me.lbProduct.Size = New System.Drawing.Size(84, 45)
        Me.lbProduct.TabIndex = 11
        Me.lbProduct.Text = "Mã hàng (F9)"
        Me.lbProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'GroupDetail
        Me.GroupDetail.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupDetail.ContentPadding.Top = 3
        Me.GroupDetail.Controls.Add(Me.chkNoFilterProduct)
        Me.GroupDetail.Controls.Add(Me.UltraTabControl2)
        Me.GroupDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupDetail.Location = New System.Drawing.Point(0, 26)
        Me.GroupDetail.Name = "GroupDetail"
        Me.GroupDetail.Size = New System.Drawing.Size(751, 158)
        Me.GroupDetail.TabIndex = 0
        'chkNoFilterProduct
        Me.chkNoFilterProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance105.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Appearance = Appearance105
        Me.chkNoFilterProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Location = New System.Drawing.Point(593, 4)
        Me.chkNoFilterProduct.Name = "chkNoFilterProduct"
        Me.chkNoFilterProduct.Size = New System.Drawing.Size(155, 19)
        Me.chkNoFilterProduct.TabIndex = 1
        Me.chkNoFilterProduct.Text = "Không dùng DS hàng hóa"
        'UltraTabControl2
        Appearance106.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance106
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(1, 3)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(749, 154)
        Me.UltraTabControl2.Style = CType(4, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 0
        UltraTab1.Key = "001"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Đơn đặt hàng"
        UltraTab2.Key = "002"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Địa chỉ khác"
        UltraTab2.Visible = False
        UltraTab3.Key = "003"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Ghi chú"
        UltraTab4.Key = "004"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "Theo dõi"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.UltraTabControl2.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        'UltraTabSharedControlsPage2
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(745, 131)
        'CollapsibleSplitter1
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.AliceBlue
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.GroupListProduct
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(751, 26)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 35
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        'GroupListProduct
        Me.GroupListProduct.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupListProduct.ContentPadding.Top = 3
        Me.GroupListProduct.Controls.Add(Me.GridProduct)
        Me.GroupListProduct.Controls.Add(Me.Panel13)
        Me.GroupListProduct.Controls.Add(Me.cboGroup)
        Me.GroupListProduct.Controls.Add(Me.Label2)
        Me.GroupListProduct.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupListProduct.Location = New System.Drawing.Point(759, 26)
        Me.GroupListProduct.Name = "GroupListProduct"
        Me.GroupListProduct.Size = New System.Drawing.Size(215, 566)
        Me.GroupListProduct.TabIndex = 4
        'GridProduct
        Appearance107.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance107
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand7.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand7.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance108.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand7.Override.RowAppearance = Appearance108
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance109
        Appearance110.BackColor = System.Drawing.Color.RoyalBlue
        Appearance110.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance110.FontData.BoldAsString = "True"
        Appearance110.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance110
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance111.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance111
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance112.FontData.BoldAsString = "True"
        Appearance112.FontData.SizeInPoints = 14.0!
        Me.GridProduct.DisplayLayout.Override.FilterCellAppearance = Appearance112
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance113
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance114.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance114.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance114.FontData.BoldAsString = "True"
        Appearance114.TextHAlignAsString = "Left"
        Appearance114.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance114
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance115.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance115
        Appearance116.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance116.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance116
        Me.GridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance117.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance117.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance117.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance117
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Location = New System.Drawing.Point(1, 68)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(213, 497)
        Me.GridProduct.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.GridProduct, "Click phải xem chi tiết / thêm hàng hóa ")
        'Panel13
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.txtFind2)
        Me.Panel13.Controls.Add(Me.txtFind1)
        Me.Panel13.Controls.Add(Me.Label1)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(1, 41)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(213, 27)
        Me.Panel13.TabIndex = 7
        'txtFind2
        Me.txtFind2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFind2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind2.Location = New System.Drawing.Point(160, 0)
        Me.txtFind2.MaxLength = 50
        Me.txtFind2.Name = "txtFind2"
        Me.txtFind2.Size = New System.Drawing.Size(53, 25)
        Me.txtFind2.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtFind2, "Tim kiem nhanh")
        Me.txtFind2.Visible = False
        'txtFind1
        Me.txtFind1.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtFind1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind1.Location = New System.Drawing.Point(40, 0)
        Me.txtFind1.MaxLength = 50
        Me.txtFind1.Name = "txtFind1"
        Me.txtFind1.Size = New System.Drawing.Size(120, 25)
        Me.txtFind1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtFind1, "Tim kiem nhanh")
        'Label1
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 27)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "CtrF"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cboGroup
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance118.BackColor = System.Drawing.SystemColors.Window
        Appearance118.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance118
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance119.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance119.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance119.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance119
        Appearance120.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance120
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance121.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance121.BackColor2 = System.Drawing.SystemColors.Control
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance121.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance121
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance122.BackColor = System.Drawing.SystemColors.Window
        Appearance122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance122
        Appearance123.BackColor = System.Drawing.SystemColors.Highlight
        Appearance123.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance123
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance124.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance124
        Appearance125.BorderColor = System.Drawing.Color.Silver
        Appearance125.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance125
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance126.BackColor = System.Drawing.SystemColors.Control
        Appearance126.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance126.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance126.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance126
        Appearance127.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance127
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance128.BackColor = System.Drawing.SystemColors.Window
        Appearance128.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance128
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance129.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance129
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboGroup.Location = New System.Drawing.Point(1, 18)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(213, 23)
        Me.cboGroup.TabIndex = 0
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(1, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(213, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Nhóm hàng"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'grpBottom
        Me.grpBottom.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.Ch2)
        Me.grpBottom.Controls.Add(Me.LabelBottom)
        Me.grpBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpBottom.Location = New System.Drawing.Point(0, 592)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(974, 36)
        Me.grpBottom.TabIndex = 2
        Me.grpBottom.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        'Ch2
        Me.Ch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ch2.AutoSize = True
        Me.Ch2.Location = New System.Drawing.Point(759, 13)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(93, 17)
        Me.Ch2.TabIndex = 51
        Me.Ch2.Text = "Tìm mã và tên"
        Me.Ch2.UseVisualStyleBackColor = True
        'LabelBottom
        Appearance130.BackColor = System.Drawing.Color.Transparent
        Appearance130.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance130.FontData.BoldAsString = "True"
        Appearance130.FontData.SizeInPoints = 8.0!
        Appearance130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance130.TextHAlignAsString = "Right"
        Appearance130.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance130
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(1, -1)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(972, 36)
        Me.LabelBottom.TabIndex = 46
        Me.LabelBottom.Visible = False
        '_Panel1_Toolbars_Dock_Area_Left
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 602)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        'tbManager
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel1
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        UltraToolbar1.Text = "ToolMenu1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance131.Image = My.Resources.Resources.navigate_beginning
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance131
        ButtonTool11.SharedProps.ToolTipText = "Đơn đặt hàng bán đầu tiên"
        ButtonTool11.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool11.SharedProps.Visible = False
        Appearance132.Image = My.Resources.Resources.navigate_left
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance132
        ButtonTool12.SharedProps.Caption = "btnPre"
        ButtonTool12.SharedProps.ToolTipText = "Đơn đặt hàng bán trước đó"
        ButtonTool12.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool12.SharedProps.Visible = False
        Appearance133.Image = My.Resources.Resources.navigate_right
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance133
        ButtonTool13.SharedProps.Caption = "btnNext"
        ButtonTool13.SharedProps.ToolTipText = "Đơn đặt hàng bán kế tiếp"
        ButtonTool13.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool13.SharedProps.Visible = False
        Appearance134.Image = My.Resources.Resources.navigate_end
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance134
        ButtonTool14.SharedProps.Caption = "btnLast"
        ButtonTool14.SharedProps.ToolTipText = "Đơn đặt hàng bán cuối cùng"
        ButtonTool14.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool14.SharedProps.Visible = False
        Appearance135.FontData.BoldAsString = "True"
        Appearance135.Image = My.Resources.Resources.disk_yellow
        Appearance135.TextHAlignAsString = "Left"
        ButtonTool15.SharedProps.AppearancesSmall.Appearance = Appearance135
        ButtonTool15.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool15.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool15.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F4
        Appearance136.FontData.BoldAsString = "True"
        Appearance136.Image = My.Resources.Resources.disk_blue
        Appearance136.TextHAlignAsString = "Left"
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance136
        ButtonTool16.SharedProps.Caption = "Lưu (F2)"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool16.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F2
        Appearance137.FontData.BoldAsString = "True"
        Appearance137.Image = My.Resources.Resources.cancl_32
        Appearance137.TextHAlignAsString = "Left"
        ButtonTool17.SharedProps.AppearancesSmall.Appearance = Appearance137
        ButtonTool17.SharedProps.Caption = "Thoát (ESC)"
        ButtonTool17.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance138.FontData.BoldAsString = "True"
        Appearance138.Image = My.Resources.Resources.printer
        Appearance138.TextHAlignAsString = "Left"
        ButtonTool18.SharedProps.AppearancesSmall.Appearance = Appearance138
        ButtonTool18.SharedProps.Caption = "In ấn (Ctrl+P)"
        ButtonTool18.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool18.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Appearance139.FontData.BoldAsString = "True"
        Appearance139.Image = My.Resources.Resources.edit2
        Appearance139.TextHAlignAsString = "Left"
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance139
        ButtonTool19.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool19.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool19.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool19.SharedProps.Visible = False
        Appearance140.Image = My.Resources.Resources.Excel2002
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance140
        ButtonTool20.SharedProps.Caption = "Import excel"
        ButtonTool20.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20})
        '_Panel1_Toolbars_Dock_Area_Right
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(974, 26)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 602)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '_Panel1_Toolbars_Dock_Area_Top
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(974, 26)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '_Panel1_Toolbars_Dock_Area_Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 628)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(974, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        'ctMenuProduct
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_AddNew, Me.T_ViewImage, Me.T_AddImage})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(183, 92)
        'T_View
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.Size = New System.Drawing.Size(182, 22)
        Me.T_View.Text = "Xem chi tiết"
        'T_AddNew
        Me.T_AddNew.ForeColor = System.Drawing.Color.Navy
        Me.T_AddNew.Image = My.Resources.Resources.document_add
        Me.T_AddNew.Name = "T_AddNew"
        Me.T_AddNew.Size = New System.Drawing.Size(182, 22)
        Me.T_AddNew.Text = "Thêm mới mặt hàng"
        'T_ViewImage
        Me.T_ViewImage.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewImage.Image = My.Resources.Resources.CapNhapGiaHH
        Me.T_ViewImage.Name = "T_ViewImage"
        Me.T_ViewImage.Size = New System.Drawing.Size(182, 22)
        Me.T_ViewImage.Text = "Xem hình"
        'T_AddImage
        Me.T_AddImage.ForeColor = System.Drawing.Color.Navy
        Me.T_AddImage.Image = My.Resources.Resources.add
        Me.T_AddImage.Name = "T_AddImage"
        Me.T_AddImage.Size = New System.Drawing.Size(182, 22)
        Me.T_AddImage.Text = "Thêm hình"
        'PanelTitle
        Me.PanelTitle.BackColor = System.Drawing.Color.Transparent
        Me.PanelTitle.Controls.Add(Me.lblTitle)
        Me.PanelTitle.Controls.Add(Me.UltraLabel2)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(974, 46)
        Me.PanelTitle.TabIndex = 12
        'lblTitle
        Appearance141.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance141.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance141.FontData.BoldAsString = "True"
        Appearance141.FontData.SizeInPoints = 14.0!
        Appearance141.Image = My.Resources.Resources.index_add
        Appearance141.TextHAlignAsString = "Left"
        Appearance141.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance141
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(674, 46)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "ĐƠN ĐẶT HÀNG"
        'UltraLabel2
        Appearance142.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance142.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance142.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance142.FontData.BoldAsString = "True"
        Appearance142.FontData.SizeInPoints = 10.0!
        Appearance142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance142.TextHAlignAsString = "Right"
        Appearance142.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance142
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2.Location = New System.Drawing.Point(674, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(300, 46)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Phải thu:  VND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phải trả:   VND"
        'FrmNewPurchaseImport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(974, 674)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewPurchaseImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.Net"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.txtSIDFromHQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.txtDeliverableAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayableAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProductDetail.ResumeLayout(False)
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSearch.ResumeLayout(False)
        Me.PanelSearch.PerformLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDetail.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.GroupListProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupListProduct.ResumeLayout(False)
        Me.GroupListProduct.PerformLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        Me.grpBottom.PerformLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuProduct.ResumeLayout(False)
        Me.PanelTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
