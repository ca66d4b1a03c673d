Partial Class FrmNewIncome
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3003 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3004 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3005 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3006 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3007 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1002 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2001 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1001 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3008 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3009 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3010 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1004 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1005 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3000 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1006 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool971 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim ButtonTool351 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnsaveprint")
        Dim ButtonTool230 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("In_an")
        Dim ButtonTool231 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance2002 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance2003 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance2004 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance2005 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnQuote")
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseOrder")
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("In_an")
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnsaveprint")
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3002 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridDiscount = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnCalDiscount = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lbNoConLai = New System.Windows.Forms.Label
        Me.lbPay = New System.Windows.Forms.Label
        Me.cboEmpCreater = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LinkEmpCreater = New System.Windows.Forms.LinkLabel
        Me.txtMathe = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhicathe = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboloaithe = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.chCathe = New System.Windows.Forms.CheckBox
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboEmp = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LabelAddress = New System.Windows.Forms.Label
        Me.lnkEmp = New System.Windows.Forms.LinkLabel
        Me.txtPayer = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelPayer = New System.Windows.Forms.Label
        Me.cboMethodParent = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LabelPrepayNext = New System.Windows.Forms.Label
        Me.LabelCurPrepayNext = New System.Windows.Forms.Label
        Me.txtPrePayNext = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelCurBank = New System.Windows.Forms.Label
        Me.LinkMethod = New System.Windows.Forms.LinkLabel
        Me.chCalMultiCur = New System.Windows.Forms.CheckBox
        Me.LabelCurDiscount = New System.Windows.Forms.Label
        Me.txtDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelDiscount = New System.Windows.Forms.Label
        Me.txtMoney = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelCurMoney = New System.Windows.Forms.Label
        Me.LinkBank = New System.Windows.Forms.LinkLabel
        Me.cboBank = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboMethod = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboPaymentDebt = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboPaymentReason = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.RTransfer = New System.Windows.Forms.RadioButton
        Me.RCash = New System.Windows.Forms.RadioButton
        Me.LinkObject = New System.Windows.Forms.LinkLabel
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtPaymentDate = New System.Windows.Forms.DateTimePicker
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GridPayment = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSelectPay = New Infragistics.Win.Misc.UltraButton
        Me.txtExchange = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboCurrency = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtPayMoney = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNote = New System.Windows.Forms.RichTextBox
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtSIDDebt = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupOrder = New Infragistics.Win.Misc.UltraGroupBox
        Me.TabOrderDetail = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelEndTotal = New System.Windows.Forms.Panel
        Me.ChAuto = New System.Windows.Forms.CheckBox
        Me.lbTmp = New System.Windows.Forms.Label
        Me.LabelCurEndTotal = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.GroupDetail = New Infragistics.Win.Misc.UltraGroupBox
        Me.TabOrder = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.GroupBottom1 = New Infragistics.Win.Misc.UltraGroupBox
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.PanelTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.Ulalttin = New Infragistics.Win.Misc.UltraLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ThanhtoanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Reset = New System.Windows.Forms.ToolStripMenuItem
        Me.XemChiTietToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.GridDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboEmpCreater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMathe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhicathe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMethodParent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrePayNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentDebt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentReason, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GridPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txtExchange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtSIDDebt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupOrder.SuspendLayout()
        CType(Me.TabOrderDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOrderDetail.SuspendLayout()
        Me.PanelEndTotal.SuspendLayout()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDetail.SuspendLayout()
        CType(Me.TabOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOrder.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.grid)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(853, 256)
        '
        'grid
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance1
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance130.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance130
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance131.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance131
        Appearance63.BackColor = System.Drawing.Color.RoyalBlue
        Appearance63.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.FontData.BoldAsString = "True"
        Appearance63.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance63
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance3
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance66
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.TextHAlignAsString = "Left"
        Appearance67.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance67
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance68.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance68
        Appearance132.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance132.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance132
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance69.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance69.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance69
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(0, 35)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(853, 221)
        Me.grid.TabIndex = 2
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftInsideBorder
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(853, 35)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.UltraGroupBox2.Visible = False
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.GridDiscount)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(853, 256)
        '
        'GridDiscount
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.GridDiscount.DisplayLayout.Appearance = Appearance4
        Me.GridDiscount.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance93.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance93
        Me.GridDiscount.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridDiscount.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridDiscount.DisplayLayout.GroupByBox.Hidden = True
        Me.GridDiscount.DisplayLayout.InterBandSpacing = 10
        Me.GridDiscount.DisplayLayout.MaxColScrollRegions = 1
        Me.GridDiscount.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridDiscount.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance79.BackColor = System.Drawing.Color.RoyalBlue
        Appearance79.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.FontData.BoldAsString = "True"
        Appearance79.ForeColor = System.Drawing.Color.White
        Me.GridDiscount.DisplayLayout.Override.ActiveRowAppearance = Appearance79
        Me.GridDiscount.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridDiscount.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridDiscount.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.GridDiscount.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.GridDiscount.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridDiscount.DisplayLayout.Override.FilterCellAppearanceActive = Appearance8
        Me.GridDiscount.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridDiscount.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridDiscount.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridDiscount.DisplayLayout.Override.FilterRowAppearance = Appearance9
        Me.GridDiscount.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridDiscount.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.GridDiscount.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance15.BackColor = System.Drawing.Color.AliceBlue
        Me.GridDiscount.DisplayLayout.Override.RowAlternateAppearance = Appearance15
        Appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance94.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridDiscount.DisplayLayout.Override.RowSelectorAppearance = Appearance94
        Me.GridDiscount.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridDiscount.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridDiscount.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance95.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.ForeColor = System.Drawing.Color.Black
        Me.GridDiscount.DisplayLayout.Override.SelectedRowAppearance = Appearance95
        Me.GridDiscount.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridDiscount.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridDiscount.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridDiscount.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridDiscount.Location = New System.Drawing.Point(0, 35)
        Me.GridDiscount.Name = "GridDiscount"
        Me.GridDiscount.Size = New System.Drawing.Size(853, 221)
        Me.GridDiscount.TabIndex = 1
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox4.Controls.Add(Me.btnCalDiscount)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox4.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftInsideBorder
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(853, 35)
        Me.UltraGroupBox4.TabIndex = 0
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnCalDiscount
        '
        Appearance16.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance16.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.Image = My.Resources.Resources.yes32x32_24_bit
        Me.btnCalDiscount.Appearance = Appearance16
        Me.btnCalDiscount.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance70.BackColor = System.Drawing.Color.Yellow
        Appearance70.BackColor2 = System.Drawing.Color.White
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnCalDiscount.HotTrackAppearance = Appearance70
        Me.btnCalDiscount.Location = New System.Drawing.Point(4, 4)
        Me.btnCalDiscount.Name = "btnCalDiscount"
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.White
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCalDiscount.PressedAppearance = Appearance71
        Me.btnCalDiscount.Size = New System.Drawing.Size(152, 26)
        Me.btnCalDiscount.TabIndex = 0
        Me.btnCalDiscount.Text = "Tính tự động CK"
        Me.ToolTip1.SetToolTip(Me.btnCalDiscount, "Tính tự động chiết khấu-khuyến mãi")
        Me.btnCalDiscount.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnCalDiscount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.lbNoConLai)
        Me.UltraTabPageControl5.Controls.Add(Me.lbPay)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmpCreater)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmpCreater)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMathe)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhicathe)
        Me.UltraTabPageControl5.Controls.Add(Me.Label22)
        Me.UltraTabPageControl5.Controls.Add(Me.Label21)
        Me.UltraTabPageControl5.Controls.Add(Me.cboloaithe)
        Me.UltraTabPageControl5.Controls.Add(Me.Label20)
        Me.UltraTabPageControl5.Controls.Add(Me.chCathe)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmp)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.lnkEmp)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPayer)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelPayer)
        Me.UltraTabPageControl5.Controls.Add(Me.cboMethodParent)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelPrepayNext)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelCurPrepayNext)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPrePayNext)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelCurBank)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkMethod)
        Me.UltraTabPageControl5.Controls.Add(Me.chCalMultiCur)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelCurDiscount)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDiscount)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelDiscount)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMoney)
        Me.UltraTabPageControl5.Controls.Add(Me.Label2)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelCurMoney)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkBank)
        Me.UltraTabPageControl5.Controls.Add(Me.cboBank)
        Me.UltraTabPageControl5.Controls.Add(Me.cboMethod)
        Me.UltraTabPageControl5.Controls.Add(Me.cboPaymentDebt)
        Me.UltraTabPageControl5.Controls.Add(Me.cboPaymentReason)
        Me.UltraTabPageControl5.Controls.Add(Me.RTransfer)
        Me.UltraTabPageControl5.Controls.Add(Me.RCash)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label8)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.dtPaymentDate)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(853, 178)
        '
        'lbNoConLai
        '
        Me.lbNoConLai.AutoSize = True
        Me.lbNoConLai.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNoConLai.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbNoConLai.Location = New System.Drawing.Point(530, 128)
        Me.lbNoConLai.Name = "lbNoConLai"
        Me.lbNoConLai.Size = New System.Drawing.Size(84, 16)
        Me.lbNoConLai.TabIndex = 45
        Me.lbNoConLai.Text = "Nợ còn lại : 0"
        Me.lbNoConLai.Visible = False
        '
        'lbPay
        '
        Me.lbPay.AutoSize = True
        Me.lbPay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbPay.Location = New System.Drawing.Point(531, 150)
        Me.lbPay.Name = "lbPay"
        Me.lbPay.Size = New System.Drawing.Size(129, 16)
        Me.lbPay.TabIndex = 44
        Me.lbPay.Text = "Số tiền thanh toán: 0"
        Me.lbPay.Visible = False
        '
        'cboEmpCreater
        '
        Me.cboEmpCreater.AutoEdit = False
        Me.cboEmpCreater.AutoSize = False
        Me.cboEmpCreater.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmpCreater.DisplayLayout.Appearance = Appearance64
        Me.cboEmpCreater.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand4.ColHeadersVisible = False
        Me.cboEmpCreater.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboEmpCreater.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmpCreater.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3003.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3003.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3003.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3003.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpCreater.DisplayLayout.GroupByBox.Appearance = Appearance3003
        Appearance3004.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpCreater.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3004
        Me.cboEmpCreater.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3005.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3005.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3005.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3005.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpCreater.DisplayLayout.GroupByBox.PromptAppearance = Appearance3005
        Me.cboEmpCreater.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmpCreater.DisplayLayout.MaxRowScrollRegions = 1
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpCreater.DisplayLayout.Override.ActiveCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance85.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpCreater.DisplayLayout.Override.ActiveRowAppearance = Appearance85
        Me.cboEmpCreater.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmpCreater.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmpCreater.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmpCreater.DisplayLayout.Override.CellAppearance = Appearance87
        Me.cboEmpCreater.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmpCreater.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpCreater.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.TextHAlignAsString = "Left"
        Me.cboEmpCreater.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.cboEmpCreater.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmpCreater.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.cboEmpCreater.DisplayLayout.Override.RowAppearance = Appearance24
        Me.cboEmpCreater.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmpCreater.DisplayLayout.Override.TemplateAddRowAppearance = Appearance88
        Me.cboEmpCreater.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmpCreater.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmpCreater.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmpCreater.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboEmpCreater.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpCreater.Location = New System.Drawing.Point(102, 102)
        Me.cboEmpCreater.Name = "cboEmpCreater"
        Me.cboEmpCreater.Size = New System.Drawing.Size(359, 22)
        Me.cboEmpCreater.TabIndex = 42
        '
        'LinkEmpCreater
        '
        Me.LinkEmpCreater.AutoSize = True
        Me.LinkEmpCreater.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmpCreater.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmpCreater.Location = New System.Drawing.Point(2, 106)
        Me.LinkEmpCreater.Name = "LinkEmpCreater"
        Me.LinkEmpCreater.Size = New System.Drawing.Size(91, 13)
        Me.LinkEmpCreater.TabIndex = 41
        Me.LinkEmpCreater.TabStop = True
        Me.LinkEmpCreater.Text = "Nhân viên thu (*)"
        '
        'txtMathe
        '
        Me.txtMathe.Enabled = False
        Me.txtMathe.Location = New System.Drawing.Point(606, 77)
        Me.txtMathe.MaxLength = 50
        Me.txtMathe.Name = "txtMathe"
        Me.txtMathe.Size = New System.Drawing.Size(95, 22)
        Me.txtMathe.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.txtMathe, "Ký hiệu hóa đơn")
        '
        'txtPhicathe
        '
        Me.txtPhicathe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance108.BackColor = System.Drawing.Color.White
        Appearance108.ForeColor = System.Drawing.Color.DarkRed
        Appearance108.TextHAlignAsString = "Right"
        Appearance108.TextVAlignAsString = "Middle"
        Me.txtPhicathe.Appearance = Appearance108
        Me.txtPhicathe.BackColor = System.Drawing.Color.White
        Me.txtPhicathe.Enabled = False
        Me.txtPhicathe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhicathe.Location = New System.Drawing.Point(744, 76)
        Me.txtPhicathe.MaxLength = 50
        Me.txtPhicathe.Name = "txtPhicathe"
        Me.txtPhicathe.Size = New System.Drawing.Size(34, 22)
        Me.txtPhicathe.TabIndex = 39
        Me.txtPhicathe.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(707, 83)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "%Phí"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(553, 83)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "Mã thẻ"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboloaithe
        '
        Me.cboloaithe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboloaithe.Enabled = False
        Me.cboloaithe.FormattingEnabled = True
        Me.cboloaithe.Location = New System.Drawing.Point(605, 52)
        Me.cboloaithe.Name = "cboloaithe"
        Me.cboloaithe.Size = New System.Drawing.Size(172, 21)
        Me.cboloaithe.TabIndex = 36
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(555, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "Loại thẻ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chCathe
        '
        Me.chCathe.AutoSize = True
        Me.chCathe.Location = New System.Drawing.Point(487, 56)
        Me.chCathe.Name = "chCathe"
        Me.chCathe.Size = New System.Drawing.Size(58, 17)
        Me.chCathe.TabIndex = 34
        Me.chCathe.Text = "Cà thẻ"
        Me.chCathe.UseVisualStyleBackColor = True
        '
        'txtAddress
        '
        Appearance33.BackColor = System.Drawing.Color.White
        Me.txtAddress.Appearance = Appearance33
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Location = New System.Drawing.Point(102, 77)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(267, 22)
        Me.txtAddress.TabIndex = 15
        Me.txtAddress.TabStop = False
        '
        'txtPhone
        '
        Appearance140.BackColor = System.Drawing.Color.White
        Me.txtPhone.Appearance = Appearance140
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Location = New System.Drawing.Point(375, 77)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(86, 22)
        Me.txtPhone.TabIndex = 17
        Me.txtPhone.TabStop = False
        '
        'cboEmp
        '
        Me.cboEmp.AutoEdit = False
        Me.cboEmp.AutoSize = False
        Me.cboEmp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmp.DisplayLayout.Appearance = Appearance25
        Me.cboEmp.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand6.ColHeadersVisible = False
        Me.cboEmp.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboEmp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance113.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance113.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance113.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.GroupByBox.Appearance = Appearance113
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.cboEmp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmp.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.cboEmp.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmp.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmp.DisplayLayout.Override.ActiveRowAppearance = Appearance34
        Me.cboEmp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.Override.CardAreaAppearance = Appearance35
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmp.DisplayLayout.Override.CellAppearance = Appearance36
        Me.cboEmp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmp.DisplayLayout.Override.CellPadding = 0
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.Override.GroupByRowAppearance = Appearance39
        Appearance40.TextHAlignAsString = "Left"
        Me.cboEmp.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.cboEmp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.cboEmp.DisplayLayout.Override.RowAppearance = Appearance41
        Me.cboEmp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance43
        Me.cboEmp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmp.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmp.Location = New System.Drawing.Point(102, 77)
        Me.cboEmp.Name = "cboEmp"
        Me.cboEmp.Size = New System.Drawing.Size(359, 22)
        Me.cboEmp.TabIndex = 31
        Me.cboEmp.Visible = False
        '
        'LabelAddress
        '
        Me.LabelAddress.AutoSize = True
        Me.LabelAddress.BackColor = System.Drawing.Color.Transparent
        Me.LabelAddress.Location = New System.Drawing.Point(2, 82)
        Me.LabelAddress.Name = "LabelAddress"
        Me.LabelAddress.Size = New System.Drawing.Size(57, 13)
        Me.LabelAddress.TabIndex = 14
        Me.LabelAddress.Text = "Địa chỉ-ĐT"
        Me.LabelAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkEmp
        '
        Me.lnkEmp.AutoSize = True
        Me.lnkEmp.BackColor = System.Drawing.Color.Transparent
        Me.lnkEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkEmp.Location = New System.Drawing.Point(2, 82)
        Me.lnkEmp.Name = "lnkEmp"
        Me.lnkEmp.Size = New System.Drawing.Size(72, 13)
        Me.lnkEmp.TabIndex = 30
        Me.lnkEmp.TabStop = True
        Me.lnkEmp.Text = "Nhân viên (*)"
        Me.lnkEmp.Visible = False
        '
        'txtPayer
        '
        Me.txtPayer.Location = New System.Drawing.Point(102, 77)
        Me.txtPayer.MaxLength = 50
        Me.txtPayer.Name = "txtPayer"
        Me.txtPayer.Size = New System.Drawing.Size(359, 22)
        Me.txtPayer.TabIndex = 16
        '
        'LabelPayer
        '
        Me.LabelPayer.AutoSize = True
        Me.LabelPayer.BackColor = System.Drawing.Color.Transparent
        Me.LabelPayer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPayer.Location = New System.Drawing.Point(2, 82)
        Me.LabelPayer.Name = "LabelPayer"
        Me.LabelPayer.Size = New System.Drawing.Size(52, 13)
        Me.LabelPayer.TabIndex = 15
        Me.LabelPayer.Text = "Người trả"
        Me.LabelPayer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMethodParent
        '
        Me.cboMethodParent.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboMethodParent.DisplayLayout.Appearance = Appearance50
        Me.cboMethodParent.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand7.ColHeadersVisible = False
        Me.cboMethodParent.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboMethodParent.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMethodParent.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethodParent.DisplayLayout.GroupByBox.Appearance = Appearance54
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethodParent.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance55
        Me.cboMethodParent.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance56.BackColor2 = System.Drawing.SystemColors.Control
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance56.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethodParent.DisplayLayout.GroupByBox.PromptAppearance = Appearance56
        Me.cboMethodParent.DisplayLayout.MaxColScrollRegions = 1
        Me.cboMethodParent.DisplayLayout.MaxRowScrollRegions = 1
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethodParent.DisplayLayout.Override.ActiveCellAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethodParent.DisplayLayout.Override.ActiveRowAppearance = Appearance58
        Me.cboMethodParent.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboMethodParent.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Me.cboMethodParent.DisplayLayout.Override.CardAreaAppearance = Appearance59
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Appearance60.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboMethodParent.DisplayLayout.Override.CellAppearance = Appearance60
        Me.cboMethodParent.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboMethodParent.DisplayLayout.Override.CellPadding = 0
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethodParent.DisplayLayout.Override.GroupByRowAppearance = Appearance61
        Appearance62.TextHAlignAsString = "Left"
        Me.cboMethodParent.DisplayLayout.Override.HeaderAppearance = Appearance62
        Me.cboMethodParent.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboMethodParent.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Me.cboMethodParent.DisplayLayout.Override.RowAppearance = Appearance65
        Me.cboMethodParent.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance77.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboMethodParent.DisplayLayout.Override.TemplateAddRowAppearance = Appearance77
        Me.cboMethodParent.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboMethodParent.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboMethodParent.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboMethodParent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboMethodParent.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboMethodParent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMethodParent.Location = New System.Drawing.Point(102, 51)
        Me.cboMethodParent.Name = "cboMethodParent"
        Me.cboMethodParent.Size = New System.Drawing.Size(178, 23)
        Me.cboMethodParent.TabIndex = 29
        Me.cboMethodParent.Visible = False
        '
        'LabelPrepayNext
        '
        Me.LabelPrepayNext.AutoSize = True
        Me.LabelPrepayNext.BackColor = System.Drawing.Color.Transparent
        Me.LabelPrepayNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPrepayNext.Location = New System.Drawing.Point(262, 155)
        Me.LabelPrepayNext.Name = "LabelPrepayNext"
        Me.LabelPrepayNext.Size = New System.Drawing.Size(65, 13)
        Me.LabelPrepayNext.TabIndex = 28
        Me.LabelPrepayNext.Text = "Tiền đặt cọc"
        Me.LabelPrepayNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelPrepayNext.Visible = False
        '
        'LabelCurPrepayNext
        '
        Me.LabelCurPrepayNext.AutoSize = True
        Me.LabelCurPrepayNext.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurPrepayNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurPrepayNext.Location = New System.Drawing.Point(465, 154)
        Me.LabelCurPrepayNext.Name = "LabelCurPrepayNext"
        Me.LabelCurPrepayNext.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurPrepayNext.TabIndex = 27
        Me.LabelCurPrepayNext.Text = "VND"
        Me.LabelCurPrepayNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCurPrepayNext.Visible = False
        '
        'txtPrePayNext
        '
        Appearance110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance110.ForeColor = System.Drawing.Color.DarkRed
        Appearance110.TextHAlignAsString = "Right"
        Appearance110.TextVAlignAsString = "Middle"
        Me.txtPrePayNext.Appearance = Appearance110
        Me.txtPrePayNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrePayNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrePayNext.Location = New System.Drawing.Point(343, 151)
        Me.txtPrePayNext.MaxLength = 50
        Me.txtPrePayNext.Name = "txtPrePayNext"
        Me.txtPrePayNext.ReadOnly = True
        Me.txtPrePayNext.Size = New System.Drawing.Size(118, 22)
        Me.txtPrePayNext.TabIndex = 26
        Me.txtPrePayNext.Text = "0"
        Me.txtPrePayNext.Visible = False
        '
        'LabelCurBank
        '
        Me.LabelCurBank.AutoSize = True
        Me.LabelCurBank.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurBank.Location = New System.Drawing.Point(784, 29)
        Me.LabelCurBank.Name = "LabelCurBank"
        Me.LabelCurBank.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurBank.TabIndex = 25
        Me.LabelCurBank.Text = "VND"
        Me.LabelCurBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCurBank.Visible = False
        '
        'LinkMethod
        '
        Me.LinkMethod.AutoSize = True
        Me.LinkMethod.BackColor = System.Drawing.Color.Transparent
        Me.LinkMethod.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkMethod.Location = New System.Drawing.Point(2, 56)
        Me.LinkMethod.Name = "LinkMethod"
        Me.LinkMethod.Size = New System.Drawing.Size(86, 13)
        Me.LinkMethod.TabIndex = 13
        Me.LinkMethod.TabStop = True
        Me.LinkMethod.Text = "Nhóm p.thức (*)"
        '
        'chCalMultiCur
        '
        Me.chCalMultiCur.AutoSize = True
        Me.chCalMultiCur.BackColor = System.Drawing.Color.Transparent
        Me.chCalMultiCur.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCalMultiCur.Location = New System.Drawing.Point(5, 153)
        Me.chCalMultiCur.Name = "chCalMultiCur"
        Me.chCalMultiCur.Size = New System.Drawing.Size(203, 17)
        Me.chCalMultiCur.TabIndex = 24
        Me.chCalMultiCur.Text = "Thanh toán bằng nhiều đơn vị tiền tệ"
        Me.chCalMultiCur.UseVisualStyleBackColor = False
        '
        'LabelCurDiscount
        '
        Me.LabelCurDiscount.AutoSize = True
        Me.LabelCurDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurDiscount.Location = New System.Drawing.Point(466, 131)
        Me.LabelCurDiscount.Name = "LabelCurDiscount"
        Me.LabelCurDiscount.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurDiscount.TabIndex = 23
        Me.LabelCurDiscount.Text = "VND"
        Me.LabelCurDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiscount
        '
        Appearance81.ForeColor = System.Drawing.Color.DarkRed
        Appearance81.TextHAlignAsString = "Right"
        Appearance81.TextVAlignAsString = "Middle"
        Me.txtDiscount.Appearance = Appearance81
        Me.txtDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.Location = New System.Drawing.Point(343, 127)
        Me.txtDiscount.MaxLength = 20
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(118, 22)
        Me.txtDiscount.TabIndex = 22
        Me.txtDiscount.Text = "0"
        '
        'LabelDiscount
        '
        Me.LabelDiscount.AutoSize = True
        Me.LabelDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDiscount.Location = New System.Drawing.Point(258, 131)
        Me.LabelDiscount.Name = "LabelDiscount"
        Me.LabelDiscount.Size = New System.Drawing.Size(79, 13)
        Me.LabelDiscount.TabIndex = 21
        Me.LabelDiscount.Text = "Tiền chiết khấu"
        Me.LabelDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMoney
        '
        Appearance78.ForeColor = System.Drawing.Color.DarkRed
        Appearance78.TextHAlignAsString = "Right"
        Appearance78.TextVAlignAsString = "Middle"
        Me.txtMoney.Appearance = Appearance78
        Me.txtMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoney.Location = New System.Drawing.Point(102, 127)
        Me.txtMoney.MaxLength = 20
        Me.txtMoney.Name = "txtMoney"
        Me.txtMoney.Size = New System.Drawing.Size(124, 22)
        Me.txtMoney.TabIndex = 19
        Me.txtMoney.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Số tiền thu (*)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCurMoney
        '
        Me.LabelCurMoney.AutoSize = True
        Me.LabelCurMoney.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurMoney.Location = New System.Drawing.Point(229, 130)
        Me.LabelCurMoney.Name = "LabelCurMoney"
        Me.LabelCurMoney.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurMoney.TabIndex = 20
        Me.LabelCurMoney.Text = "VND"
        Me.LabelCurMoney.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkBank
        '
        Me.LinkBank.AutoSize = True
        Me.LinkBank.BackColor = System.Drawing.Color.Transparent
        Me.LinkBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkBank.Location = New System.Drawing.Point(503, 30)
        Me.LinkBank.Name = "LinkBank"
        Me.LinkBank.Size = New System.Drawing.Size(97, 13)
        Me.LinkBank.TabIndex = 10
        Me.LinkBank.TabStop = True
        Me.LinkBank.Text = "Số tài khoản (*)"
        Me.LinkBank.Visible = False
        '
        'cboBank
        '
        Me.cboBank.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBank.DisplayLayout.Appearance = Appearance49
        Me.cboBank.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand8.ColHeadersVisible = False
        Me.cboBank.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboBank.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBank.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBank.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.cboBank.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance26.BackColor2 = System.Drawing.SystemColors.Control
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBank.DisplayLayout.GroupByBox.PromptAppearance = Appearance26
        Me.cboBank.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBank.DisplayLayout.MaxRowScrollRegions = 1
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBank.DisplayLayout.Override.ActiveCellAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBank.DisplayLayout.Override.ActiveRowAppearance = Appearance28
        Me.cboBank.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBank.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.Override.CardAreaAppearance = Appearance29
        Appearance141.BorderColor = System.Drawing.Color.Silver
        Appearance141.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBank.DisplayLayout.Override.CellAppearance = Appearance141
        Me.cboBank.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBank.DisplayLayout.Override.CellPadding = 0
        Appearance44.BackColor = System.Drawing.SystemColors.Control
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.Override.GroupByRowAppearance = Appearance44
        Appearance45.TextHAlignAsString = "Left"
        Me.cboBank.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.cboBank.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBank.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Me.cboBank.DisplayLayout.Override.RowAppearance = Appearance48
        Me.cboBank.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBank.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.cboBank.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBank.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBank.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboBank.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank.Location = New System.Drawing.Point(605, 25)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(173, 23)
        Me.cboBank.TabIndex = 11
        Me.cboBank.Visible = False
        '
        'cboMethod
        '
        Me.cboMethod.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Appearance73.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboMethod.DisplayLayout.Appearance = Appearance73
        Me.cboMethod.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand9.ColHeadersVisible = False
        Me.cboMethod.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboMethod.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMethod.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance106.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance106.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance106.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethod.DisplayLayout.GroupByBox.Appearance = Appearance106
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethod.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance100
        Me.cboMethod.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance101.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance101.BackColor2 = System.Drawing.SystemColors.Control
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance101.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethod.DisplayLayout.GroupByBox.PromptAppearance = Appearance101
        Me.cboMethod.DisplayLayout.MaxColScrollRegions = 1
        Me.cboMethod.DisplayLayout.MaxRowScrollRegions = 1
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Appearance102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethod.DisplayLayout.Override.ActiveCellAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance103.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethod.DisplayLayout.Override.ActiveRowAppearance = Appearance103
        Me.cboMethod.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboMethod.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Me.cboMethod.DisplayLayout.Override.CardAreaAppearance = Appearance104
        Appearance105.BorderColor = System.Drawing.Color.Silver
        Appearance105.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboMethod.DisplayLayout.Override.CellAppearance = Appearance105
        Me.cboMethod.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboMethod.DisplayLayout.Override.CellPadding = 0
        Appearance119.BackColor = System.Drawing.SystemColors.Control
        Appearance119.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance119.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethod.DisplayLayout.Override.GroupByRowAppearance = Appearance119
        Appearance120.TextHAlignAsString = "Left"
        Me.cboMethod.DisplayLayout.Override.HeaderAppearance = Appearance120
        Me.cboMethod.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboMethod.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Appearance121.BorderColor = System.Drawing.Color.Silver
        Me.cboMethod.DisplayLayout.Override.RowAppearance = Appearance121
        Me.cboMethod.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance123.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboMethod.DisplayLayout.Override.TemplateAddRowAppearance = Appearance123
        Me.cboMethod.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboMethod.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboMethod.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboMethod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboMethod.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboMethod.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMethod.Location = New System.Drawing.Point(283, 51)
        Me.cboMethod.Name = "cboMethod"
        Me.cboMethod.Size = New System.Drawing.Size(178, 23)
        Me.cboMethod.TabIndex = 14
        Me.cboMethod.Visible = False
        '
        'cboPaymentDebt
        '
        Me.cboPaymentDebt.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPaymentDebt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentDebt.Location = New System.Drawing.Point(229, 27)
        Me.cboPaymentDebt.Name = "cboPaymentDebt"
        Me.cboPaymentDebt.Size = New System.Drawing.Size(232, 22)
        Me.cboPaymentDebt.SyncWithCurrencyManager = False
        Me.cboPaymentDebt.TabIndex = 9
        '
        'cboPaymentReason
        '
        Me.cboPaymentReason.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPaymentReason.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentReason.Location = New System.Drawing.Point(102, 27)
        Me.cboPaymentReason.Name = "cboPaymentReason"
        Me.cboPaymentReason.Size = New System.Drawing.Size(124, 22)
        Me.cboPaymentReason.SyncWithCurrencyManager = False
        Me.cboPaymentReason.TabIndex = 8
        '
        'RTransfer
        '
        Me.RTransfer.AutoSize = True
        Me.RTransfer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTransfer.Location = New System.Drawing.Point(607, 4)
        Me.RTransfer.Name = "RTransfer"
        Me.RTransfer.Size = New System.Drawing.Size(94, 17)
        Me.RTransfer.TabIndex = 6
        Me.RTransfer.Text = "Chuyển khoản"
        Me.RTransfer.UseVisualStyleBackColor = True
        '
        'RCash
        '
        Me.RCash.AutoSize = True
        Me.RCash.Checked = True
        Me.RCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCash.Location = New System.Drawing.Point(530, 4)
        Me.RCash.Name = "RCash"
        Me.RCash.Size = New System.Drawing.Size(66, 17)
        Me.RCash.TabIndex = 5
        Me.RCash.TabStop = True
        Me.RCash.Text = "Tiền mặt"
        Me.RCash.UseVisualStyleBackColor = True
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkObject.Location = New System.Drawing.Point(2, 55)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(80, 13)
        Me.LinkObject.TabIndex = 13
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Khách hàng (*)"
        '
        'txtNumID
        '
        Appearance142.BackColor = System.Drawing.Color.White
        Appearance142.FontData.BoldAsString = "True"
        Appearance142.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = Appearance142
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(102, 3)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(53, 22)
        Me.txtNumID.TabIndex = 1
        '
        'txtDateID
        '
        Appearance96.BackColor = System.Drawing.Color.LemonChiffon
        Appearance96.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = Appearance96
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(158, 3)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(107, 22)
        Me.txtDateID.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Lý do thu (*)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Số phiếu (*)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(269, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtPaymentDate
        '
        Me.dtPaymentDate.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtPaymentDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPaymentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPaymentDate.Location = New System.Drawing.Point(307, 3)
        Me.dtPaymentDate.Name = "dtPaymentDate"
        Me.dtPaymentDate.Size = New System.Drawing.Size(153, 22)
        Me.dtPaymentDate.TabIndex = 4
        '
        'cboObject
        '
        Me.cboObject.AutoEdit = False
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance97
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand10.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance107.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance107.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance107
        Appearance3006.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3006
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3007.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3007.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3007.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3007.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance3007
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance143.BackColor = System.Drawing.SystemColors.Window
        Appearance143.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance143
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance144.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance144
        Appearance145.BorderColor = System.Drawing.Color.Silver
        Appearance145.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance145
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance42.BackColor = System.Drawing.SystemColors.Control
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance42
        Appearance52.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance146.BackColor = System.Drawing.SystemColors.Window
        Appearance146.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance146
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance80
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(102, 51)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(359, 23)
        Me.cboObject.TabIndex = 14
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(853, 178)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GridPayment, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(853, 178)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GridPayment
        '
        Appearance147.BackColor = System.Drawing.Color.White
        Me.GridPayment.DisplayLayout.Appearance = Appearance147
        Me.GridPayment.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand11.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand11.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance148.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand11.Override.RowAppearance = Appearance148
        Me.GridPayment.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.GridPayment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridPayment.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridPayment.DisplayLayout.GroupByBox.Hidden = True
        Me.GridPayment.DisplayLayout.InterBandSpacing = 10
        Me.GridPayment.DisplayLayout.MaxColScrollRegions = 1
        Me.GridPayment.DisplayLayout.MaxRowScrollRegions = 1
        Appearance149.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance149.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridPayment.DisplayLayout.Override.ActiveCellAppearance = Appearance149
        Appearance109.BackColor = System.Drawing.Color.RoyalBlue
        Appearance109.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance109.FontData.BoldAsString = "True"
        Appearance109.ForeColor = System.Drawing.Color.White
        Me.GridPayment.DisplayLayout.Override.ActiveRowAppearance = Appearance109
        Me.GridPayment.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridPayment.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridPayment.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance111.BackColor = System.Drawing.Color.Transparent
        Me.GridPayment.DisplayLayout.Override.CardAreaAppearance = Appearance111
        Me.GridPayment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance150.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPayment.DisplayLayout.Override.FilterCellAppearanceActive = Appearance150
        Me.GridPayment.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridPayment.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridPayment.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Like
        Me.GridPayment.DisplayLayout.Override.FilterOperatorDropDownItems = Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match
        Me.GridPayment.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance125.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPayment.DisplayLayout.Override.FilterRowAppearance = Appearance125
        Me.GridPayment.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance127.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance127.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance127.FontData.BoldAsString = "True"
        Appearance127.TextHAlignAsString = "Left"
        Appearance127.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridPayment.DisplayLayout.Override.HeaderAppearance = Appearance127
        Me.GridPayment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance129.BackColor = System.Drawing.Color.AliceBlue
        Me.GridPayment.DisplayLayout.Override.RowAlternateAppearance = Appearance129
        Appearance1002.BackColor = System.Drawing.Color.AliceBlue
        Appearance1002.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance1002.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridPayment.DisplayLayout.Override.RowSelectorAppearance = Appearance1002
        Me.GridPayment.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridPayment.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridPayment.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance2001.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2001.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2001.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2001.ForeColor = System.Drawing.Color.Black
        Me.GridPayment.DisplayLayout.Override.SelectedRowAppearance = Appearance2001
        Me.GridPayment.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPayment.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridPayment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridPayment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridPayment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPayment.Location = New System.Drawing.Point(301, 3)
        Me.GridPayment.Name = "GridPayment"
        Me.GridPayment.Size = New System.Drawing.Size(549, 172)
        Me.GridPayment.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.btnSelectPay)
        Me.Panel3.Controls.Add(Me.txtExchange)
        Me.Panel3.Controls.Add(Me.cboCurrency)
        Me.Panel3.Controls.Add(Me.txtPayMoney)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(292, 172)
        Me.Panel3.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Tỷ giá (*)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Đơn vị tiền tệ (*)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tiền thu (*)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelectPay
        '
        Appearance133.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance133.BackColor2 = System.Drawing.Color.White
        Appearance133.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance133.FontData.BoldAsString = "True"
        Appearance133.ForeColor = System.Drawing.Color.Black
        Appearance133.Image = My.Resources.Resources.yes32x32_24_bit
        Me.btnSelectPay.Appearance = Appearance133
        Me.btnSelectPay.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnSelectPay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance134.BackColor = System.Drawing.Color.Yellow
        Appearance134.BackColor2 = System.Drawing.Color.White
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnSelectPay.HotTrackAppearance = Appearance134
        Me.btnSelectPay.Location = New System.Drawing.Point(108, 85)
        Me.btnSelectPay.Name = "btnSelectPay"
        Appearance1001.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1001.BackColor2 = System.Drawing.Color.White
        Appearance1001.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSelectPay.PressedAppearance = Appearance1001
        Me.btnSelectPay.Size = New System.Drawing.Size(90, 26)
        Me.btnSelectPay.TabIndex = 6
        Me.btnSelectPay.Text = "Cập nhập"
        Me.ToolTip1.SetToolTip(Me.btnSelectPay, "Cập nhập")
        Me.btnSelectPay.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnSelectPay.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtExchange
        '
        Appearance116.ForeColor = System.Drawing.Color.DarkRed
        Appearance116.TextHAlignAsString = "Right"
        Appearance116.TextVAlignAsString = "Middle"
        Me.txtExchange.Appearance = Appearance116
        Me.txtExchange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExchange.Location = New System.Drawing.Point(108, 54)
        Me.txtExchange.MaxLength = 50
        Me.txtExchange.Name = "txtExchange"
        Me.txtExchange.Size = New System.Drawing.Size(124, 22)
        Me.txtExchange.TabIndex = 5
        Me.txtExchange.Text = "1"
        '
        'cboCurrency
        '
        Me.cboCurrency.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCurrency.DisplayLayout.Appearance = Appearance75
        Me.cboCurrency.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        UltraGridBand12.ColHeadersVisible = False
        Me.cboCurrency.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.cboCurrency.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCurrency.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3008.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3008.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3008.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3008.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCurrency.DisplayLayout.GroupByBox.Appearance = Appearance3008
        Appearance3009.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCurrency.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3009
        Me.cboCurrency.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3010.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3010.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3010.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3010.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCurrency.DisplayLayout.GroupByBox.PromptAppearance = Appearance3010
        Me.cboCurrency.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCurrency.DisplayLayout.MaxRowScrollRegions = 1
        Appearance151.BackColor = System.Drawing.SystemColors.Window
        Appearance151.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCurrency.DisplayLayout.Override.ActiveCellAppearance = Appearance151
        Appearance152.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance152.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance152.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance152.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCurrency.DisplayLayout.Override.ActiveRowAppearance = Appearance152
        Me.cboCurrency.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCurrency.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance153.BackColor = System.Drawing.SystemColors.Window
        Me.cboCurrency.DisplayLayout.Override.CardAreaAppearance = Appearance153
        Appearance154.BorderColor = System.Drawing.Color.Silver
        Appearance154.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCurrency.DisplayLayout.Override.CellAppearance = Appearance154
        Me.cboCurrency.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCurrency.DisplayLayout.Override.CellPadding = 0
        Appearance155.BackColor = System.Drawing.SystemColors.Control
        Appearance155.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance155.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance155.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance155.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCurrency.DisplayLayout.Override.GroupByRowAppearance = Appearance155
        Appearance156.TextHAlignAsString = "Left"
        Me.cboCurrency.DisplayLayout.Override.HeaderAppearance = Appearance156
        Me.cboCurrency.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCurrency.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance157.BackColor = System.Drawing.SystemColors.Window
        Appearance157.BorderColor = System.Drawing.Color.Silver
        Me.cboCurrency.DisplayLayout.Override.RowAppearance = Appearance157
        Me.cboCurrency.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance158.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCurrency.DisplayLayout.Override.TemplateAddRowAppearance = Appearance158
        Me.cboCurrency.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCurrency.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCurrency.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCurrency.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboCurrency.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboCurrency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrency.Location = New System.Drawing.Point(108, 29)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(124, 23)
        Me.cboCurrency.TabIndex = 3
        '
        'txtPayMoney
        '
        Appearance135.ForeColor = System.Drawing.Color.DarkRed
        Appearance135.TextHAlignAsString = "Right"
        Appearance135.TextVAlignAsString = "Middle"
        Me.txtPayMoney.Appearance = Appearance135
        Me.txtPayMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayMoney.Location = New System.Drawing.Point(108, 5)
        Me.txtPayMoney.MaxLength = 50
        Me.txtPayMoney.Name = "txtPayMoney"
        Me.txtPayMoney.Size = New System.Drawing.Size(124, 22)
        Me.txtPayMoney.TabIndex = 1
        Me.txtPayMoney.Text = "0"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(853, 178)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(853, 178)
        Me.txtNote.TabIndex = 9
        Me.txtNote.Text = ""
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.txtSIDDebt)
        Me.UltraTabPageControl8.Controls.Add(Me.txtSID)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateEdit)
        Me.UltraTabPageControl8.Controls.Add(Me.txtIDSort)
        Me.UltraTabPageControl8.Controls.Add(Me.Label11)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateCreate)
        Me.UltraTabPageControl8.Controls.Add(Me.Label10)
        Me.UltraTabPageControl8.Controls.Add(Me.txtEditor)
        Me.UltraTabPageControl8.Controls.Add(Me.Label9)
        Me.UltraTabPageControl8.Controls.Add(Me.txtCreator)
        Me.UltraTabPageControl8.Controls.Add(Me.Label5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(853, 178)
        '
        'txtSIDDebt
        '
        Me.txtSIDDebt.Location = New System.Drawing.Point(611, 55)
        Me.txtSIDDebt.MaxLength = 50
        Me.txtSIDDebt.Name = "txtSIDDebt"
        Me.txtSIDDebt.Size = New System.Drawing.Size(53, 22)
        Me.txtSIDDebt.TabIndex = 22
        Me.txtSIDDebt.Visible = False
        '
        'txtSID
        '
        Me.txtSID.Location = New System.Drawing.Point(611, 30)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(53, 22)
        Me.txtSID.TabIndex = 20
        Me.txtSID.Visible = False
        '
        'txtDateEdit
        '
        Appearance1004.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance1004
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(343, 31)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'txtIDSort
        '
        Me.txtIDSort.Location = New System.Drawing.Point(611, 5)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(53, 22)
        Me.txtIDSort.TabIndex = 21
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(253, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Ngày hiệu chỉnh"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateCreate
        '
        Appearance1005.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance1005
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Location = New System.Drawing.Point(343, 6)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(150, 22)
        Me.txtDateCreate.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(256, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày tạo"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance3000.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance3000
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Location = New System.Drawing.Point(97, 31)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(3, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Người hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreator
        '
        Appearance1006.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance1006
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Location = New System.Drawing.Point(97, 6)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(3, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Người tạo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupOrder)
        Me.Panel1.Controls.Add(Me.GroupDetail)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(859, 589)
        Me.Panel1.TabIndex = 1
        '
        'GroupOrder
        '
        Me.GroupOrder.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance98.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupOrder.ContentAreaAppearance = Appearance98
        Me.GroupOrder.ContentPadding.Bottom = 3
        Me.GroupOrder.ContentPadding.Top = 3
        Me.GroupOrder.Controls.Add(Me.TabOrderDetail)
        Me.GroupOrder.Controls.Add(Me.PanelEndTotal)
        Me.GroupOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupOrder.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopInsideBorder
        Me.GroupOrder.Location = New System.Drawing.Point(0, 231)
        Me.GroupOrder.Name = "GroupOrder"
        Me.GroupOrder.Size = New System.Drawing.Size(859, 335)
        Me.GroupOrder.TabIndex = 1
        Me.GroupOrder.Text = "Danh sách chứng từ "
        '
        'TabOrderDetail
        '
        Appearance89.BackColor = System.Drawing.Color.Transparent
        Me.TabOrderDetail.Appearance = Appearance89
        Me.TabOrderDetail.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TabOrderDetail.Controls.Add(Me.UltraTabPageControl1)
        Me.TabOrderDetail.Controls.Add(Me.UltraTabPageControl6)
        Me.TabOrderDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabOrderDetail.Location = New System.Drawing.Point(1, 20)
        Me.TabOrderDetail.Name = "TabOrderDetail"
        Me.TabOrderDetail.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TabOrderDetail.Size = New System.Drawing.Size(857, 279)
        Me.TabOrderDetail.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabOrderDetail.TabIndex = 0
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab8.Key = "001"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Chứng từ thu"
        UltraTab9.Key = "002"
        UltraTab9.TabPage = Me.UltraTabPageControl6
        UltraTab9.Text = "Tạm tính chiết khấu"
        Me.TabOrderDetail.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab9})
        Me.TabOrderDetail.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(853, 256)
        '
        'PanelEndTotal
        '
        Me.PanelEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.PanelEndTotal.Controls.Add(Me.ChAuto)
        Me.PanelEndTotal.Controls.Add(Me.lbTmp)
        Me.PanelEndTotal.Controls.Add(Me.LabelCurEndTotal)
        Me.PanelEndTotal.Controls.Add(Me.Label12)
        Me.PanelEndTotal.Controls.Add(Me.txtEndTotal)
        Me.PanelEndTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEndTotal.Location = New System.Drawing.Point(1, 299)
        Me.PanelEndTotal.Name = "PanelEndTotal"
        Me.PanelEndTotal.Size = New System.Drawing.Size(857, 32)
        Me.PanelEndTotal.TabIndex = 3
        '
        'ChAuto
        '
        Me.ChAuto.AutoSize = True
        Me.ChAuto.Checked = True
        Me.ChAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChAuto.Location = New System.Drawing.Point(60, 8)
        Me.ChAuto.Name = "ChAuto"
        Me.ChAuto.Size = New System.Drawing.Size(192, 17)
        Me.ChAuto.TabIndex = 4
        Me.ChAuto.Text = "Tự động hoạch toán chứng từ"
        Me.ChAuto.UseVisualStyleBackColor = True
        '
        'lbTmp
        '
        Me.lbTmp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTmp.BackColor = System.Drawing.Color.Transparent
        Me.lbTmp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTmp.ForeColor = System.Drawing.Color.DarkRed
        Me.lbTmp.Location = New System.Drawing.Point(270, 6)
        Me.lbTmp.Name = "lbTmp"
        Me.lbTmp.Size = New System.Drawing.Size(177, 19)
        Me.lbTmp.TabIndex = 3
        Me.lbTmp.Text = "0"
        Me.lbTmp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurEndTotal
        '
        Me.LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurEndTotal.AutoSize = True
        Me.LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurEndTotal.Location = New System.Drawing.Point(813, 9)
        Me.LabelCurEndTotal.Name = "LabelCurEndTotal"
        Me.LabelCurEndTotal.Size = New System.Drawing.Size(31, 14)
        Me.LabelCurEndTotal.TabIndex = 2
        Me.LabelCurEndTotal.Text = "VND"
        Me.LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(450, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(177, 19)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Tiền hoạch toán"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEndTotal
        '
        Me.txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance82.BackColor = System.Drawing.Color.Red
        Appearance82.ForeColor = System.Drawing.Color.Yellow
        Appearance82.TextHAlignAsString = "Right"
        Appearance82.TextVAlignAsString = "Middle"
        Me.txtEndTotal.Appearance = Appearance82
        Me.txtEndTotal.BackColor = System.Drawing.Color.Red
        Me.txtEndTotal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTotal.Location = New System.Drawing.Point(631, 2)
        Me.txtEndTotal.MaxLength = 50
        Me.txtEndTotal.Name = "txtEndTotal"
        Me.txtEndTotal.ReadOnly = True
        Me.txtEndTotal.Size = New System.Drawing.Size(180, 29)
        Me.txtEndTotal.TabIndex = 1
        Me.txtEndTotal.TabStop = False
        Me.txtEndTotal.Text = "0"
        '
        'GroupDetail
        '
        Me.GroupDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.GroupDetail.ContentPadding.Top = 3
        Me.GroupDetail.Controls.Add(Me.TabOrder)
        Me.GroupDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupDetail.Location = New System.Drawing.Point(0, 26)
        Me.GroupDetail.Name = "GroupDetail"
        Me.GroupDetail.Size = New System.Drawing.Size(859, 205)
        Me.GroupDetail.TabIndex = 0
        '
        'TabOrder
        '
        Appearance159.BackColor = System.Drawing.Color.Transparent
        Me.TabOrder.Appearance = Appearance159
        Me.TabOrder.Controls.Add(Me.UltraTabPageControl5)
        Me.TabOrder.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabOrder.Controls.Add(Me.UltraTabPageControl7)
        Me.TabOrder.Controls.Add(Me.UltraTabPageControl8)
        Me.TabOrder.Controls.Add(Me.UltraTabPageControl4)
        Me.TabOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabOrder.Location = New System.Drawing.Point(1, 3)
        Me.TabOrder.Name = "TabOrder"
        Me.TabOrder.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabOrder.Size = New System.Drawing.Size(857, 201)
        Me.TabOrder.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabOrder.TabIndex = 0
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab3.Key = "001"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Thông tin phiếu thu"
        UltraTab2.Key = "002"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Danh sách tiền thanh toán"
        UltraTab2.Visible = False
        UltraTab4.Key = "003"
        UltraTab4.TabPage = Me.UltraTabPageControl7
        UltraTab4.Text = "Ghi chú"
        UltraTab1.Key = "004"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "Theo dõi"
        Me.TabOrder.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab2, UltraTab4, UltraTab1})
        Me.TabOrder.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(853, 178)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LabelBottom)
        Me.Panel2.Controls.Add(Me.GroupBottom1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 566)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(859, 23)
        Me.Panel2.TabIndex = 4
        '
        'LabelBottom
        '
        Appearance160.BackColor = System.Drawing.Color.Transparent
        Appearance160.FontData.BoldAsString = "True"
        Appearance160.FontData.SizeInPoints = 8.0!
        Appearance160.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance160.TextHAlignAsString = "Right"
        Appearance160.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance160
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelBottom.Location = New System.Drawing.Point(572, 0)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(287, 23)
        Me.LabelBottom.TabIndex = 47
        Me.LabelBottom.Text = "Click phải trên danh sách để xem chi tiết chứng từ"
        Me.LabelBottom.Visible = False
        '
        'GroupBottom1
        '
        Me.GroupBottom1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.GroupBottom1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBottom1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftInsideBorder
        Me.GroupBottom1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBottom1.Name = "GroupBottom1"
        Me.GroupBottom1.Size = New System.Drawing.Size(859, 23)
        Me.GroupBottom1.TabIndex = 0
        Me.GroupBottom1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 563)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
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
        ButtonTool99.InstanceProps.IsFirstInGroup = True
        ButtonTool351.InstanceProps.IsFirstInGroup = True
        ButtonTool230.InstanceProps.IsFirstInGroup = True
        ButtonTool231.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool95, ButtonTool96, ButtonTool971, ButtonTool98, ButtonTool99, ButtonTool97, ButtonTool351, ButtonTool100, ButtonTool230, ButtonTool231})
        UltraToolbar1.Text = "ToolMenu1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance2002.Image = My.Resources.Resources.navigate_beginning
        ButtonTool93.SharedProps.AppearancesSmall.Appearance = Appearance2002
        ButtonTool93.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool93.SharedProps.ToolTipText = "Đơn đặt hàng bán đầu tiên"
        ButtonTool93.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool93.SharedProps.Visible = False
        Appearance2003.Image = My.Resources.Resources.navigate_left
        ButtonTool94.SharedProps.AppearancesSmall.Appearance = Appearance2003
        ButtonTool94.SharedProps.Caption = "ButtonTool2"
        ButtonTool94.SharedProps.ToolTipText = "Đơn đặt hàng bán trước đó"
        ButtonTool94.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool94.SharedProps.Visible = False
        Appearance2004.Image = My.Resources.Resources.navigate_right
        ButtonTool102.SharedProps.AppearancesSmall.Appearance = Appearance2004
        ButtonTool102.SharedProps.Caption = "ButtonTool3"
        ButtonTool102.SharedProps.ToolTipText = "Đơn đặt hàng bán kế tiếp"
        ButtonTool102.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool102.SharedProps.Visible = False
        Appearance2005.Image = My.Resources.Resources.navigate_end
        ButtonTool103.SharedProps.AppearancesSmall.Appearance = Appearance2005
        ButtonTool103.SharedProps.Caption = "ButtonTool4"
        ButtonTool103.SharedProps.ToolTipText = "Đơn đặt hàng bán cuối cùng"
        ButtonTool103.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool103.SharedProps.Visible = False
        Appearance161.FontData.BoldAsString = "True"
        Appearance161.Image = My.Resources.Resources.disk_yellow
        Appearance161.TextHAlignAsString = "Left"
        ButtonTool121.SharedProps.AppearancesSmall.Appearance = Appearance161
        ButtonTool121.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool121.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance162.FontData.BoldAsString = "True"
        Appearance162.Image = My.Resources.Resources.disk_blue
        Appearance162.TextHAlignAsString = "Left"
        ButtonTool104.SharedProps.AppearancesSmall.Appearance = Appearance162
        ButtonTool104.SharedProps.Caption = "Lưu (F2)"
        ButtonTool104.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance163.FontData.BoldAsString = "True"
        Appearance163.Image = My.Resources.Resources.cancl_32
        Appearance163.TextHAlignAsString = "Left"
        ButtonTool105.SharedProps.AppearancesSmall.Appearance = Appearance163
        ButtonTool105.SharedProps.Caption = "Thoát (Esc)"
        ButtonTool105.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance164.FontData.BoldAsString = "True"
        Appearance164.Image = My.Resources.Resources.money_envelope
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance164
        ButtonTool19.SharedProps.Caption = "Bảng báo giá"
        Appearance165.FontData.BoldAsString = "True"
        ButtonTool22.SharedProps.AppearancesSmall.Appearance = Appearance165
        ButtonTool22.SharedProps.Caption = "Đơn đặt hàng"
        Appearance166.FontData.BoldAsString = "True"
        Appearance166.Image = My.Resources.Resources.printer
        Appearance166.TextHAlignAsString = "Left"
        ButtonTool106.SharedProps.AppearancesSmall.Appearance = Appearance166
        ButtonTool106.SharedProps.Caption = "In ấn (Ctrl+P)"
        ButtonTool106.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance167.FontData.BoldAsString = "True"
        Appearance167.Image = My.Resources.Resources.graphics_tablet
        Appearance167.TextHAlignAsString = "Left"
        ButtonTool120.SharedProps.AppearancesSmall.Appearance = Appearance167
        ButtonTool120.SharedProps.Caption = "Xem"
        ButtonTool120.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance168.FontData.BoldAsString = "True"
        Appearance168.Image = My.Resources.Resources.edit2
        Appearance168.TextHAlignAsString = "Left"
        ButtonTool101.SharedProps.AppearancesSmall.Appearance = Appearance168
        ButtonTool101.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool101.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool101.SharedProps.Visible = False
        Appearance169.FontData.BoldAsString = "True"
        Appearance169.Image = My.Resources.Resources.printer
        ButtonTool122.SharedProps.AppearancesSmall.Appearance = Appearance169
        ButtonTool122.SharedProps.Caption = "Lưu - In (F3)"
        ButtonTool122.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool93, ButtonTool94, ButtonTool102, ButtonTool103, ButtonTool121, ButtonTool104, ButtonTool105, ButtonTool19, ButtonTool22, ButtonTool106, ButtonTool120, ButtonTool101, ButtonTool122})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(859, 26)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 563)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(859, 26)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 589)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(859, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'PanelTitle
        '
        Me.PanelTitle.BackColor = System.Drawing.Color.Transparent
        Me.PanelTitle.Controls.Add(Me.lblTitle)
        Me.PanelTitle.Controls.Add(Me.Ulalttin)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(859, 46)
        Me.PanelTitle.TabIndex = 12
        '
        'lblTitle
        '
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.FontData.SizeInPoints = 14.0!
        Appearance37.Image = My.Resources.Resources.PhieuThuTien
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance37
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(561, 46)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "PHIẾU THU TIỀN"
        '
        'Ulalttin
        '
        Appearance3002.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance3002.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3002.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3002.FontData.BoldAsString = "True"
        Appearance3002.FontData.SizeInPoints = 10.0!
        Appearance3002.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3002.TextHAlignAsString = "Right"
        Appearance3002.TextVAlignAsString = "Middle"
        Me.Ulalttin.Appearance = Appearance3002
        Me.Ulalttin.Dock = System.Windows.Forms.DockStyle.Right
        Me.Ulalttin.Location = New System.Drawing.Point(561, 0)
        Me.Ulalttin.Name = "Ulalttin"
        Me.Ulalttin.Size = New System.Drawing.Size(298, 46)
        Me.Ulalttin.TabIndex = 1
        Me.Ulalttin.Text = "Phải thu:  VND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phải trả:   VND"
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThanhtoanToolStripMenuItem, Me.T_Reset, Me.XemChiTietToolStripMenuItem})
        Me.ctMenu.Name = "ctMenu"
        Me.ctMenu.Size = New System.Drawing.Size(158, 70)
        '
        'ThanhtoanToolStripMenuItem
        '
        Me.ThanhtoanToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ThanhtoanToolStripMenuItem.Image = My.Resources.Resources.money_envelope
        Me.ThanhtoanToolStripMenuItem.Name = "ThanhtoanToolStripMenuItem"
        Me.ThanhtoanToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ThanhtoanToolStripMenuItem.Text = "Thanh toán"
        '
        'T_Reset
        '
        Me.T_Reset.Image = My.Resources.Resources.CapNhapGiaHH
        Me.T_Reset.Name = "T_Reset"
        Me.T_Reset.Size = New System.Drawing.Size(157, 22)
        Me.T_Reset.Text = "Reset zero"
        '
        'XemChiTietToolStripMenuItem
        '
        Me.XemChiTietToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.XemChiTietToolStripMenuItem.Image = My.Resources.Resources.document
        Me.XemChiTietToolStripMenuItem.Name = "XemChiTietToolStripMenuItem"
        Me.XemChiTietToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.XemChiTietToolStripMenuItem.Text = "Xem phiếu xuất"
        '
        'FrmNewIncome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(859, 635)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewIncome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.GridDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboEmpCreater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMathe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhicathe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMethodParent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrePayNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentDebt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentReason, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GridPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtExchange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayMoney, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtSIDDebt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupOrder.ResumeLayout(False)
        CType(Me.TabOrderDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOrderDetail.ResumeLayout(False)
        Me.PanelEndTotal.ResumeLayout(False)
        Me.PanelEndTotal.PerformLayout()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDetail.ResumeLayout(False)
        CType(Me.TabOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOrder.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
