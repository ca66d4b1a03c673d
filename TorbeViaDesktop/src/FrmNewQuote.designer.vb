Partial Class FrmNewQuote
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance381 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance384 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance401 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance388 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance389 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance390 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance391 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance392 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance393 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance394 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance395 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance396 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance397 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance398 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance399 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance400 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance402 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance308 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance11126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance270 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance271 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance272 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance273 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance274 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance275 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance276 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance277 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11064 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11010 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance39822 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39823 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39824 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39825 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39826 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39827 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39828 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance295 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance338 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance333 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance335 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance304 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance307 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance314 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance361 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance315 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance267 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance540 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance506 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance485 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4034 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance539 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4032 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance538 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance564 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4080 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance536 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4071 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance569 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance475 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance557 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance566 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11009 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11063 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance360 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance562 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance565 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance567 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11013 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance571 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance572 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance573 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance577 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance578 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4051 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance550 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance549 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim btnFirst As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim btnPre As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim btnNext As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim btnLast As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim btnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim btnSaveClose As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim btnSave As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim In_an As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("In_an")
        Dim bntImportexcel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntImportexcel")
        Dim btnExit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim btnFirst1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance283 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnPre1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance287 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnNext1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance288 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnLast1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance291 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnSaveClose1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance425 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnSave1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance426 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnExit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance428 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim In_an1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("In_an")
        Dim Appearance429 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim View As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance380 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnEdit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance285 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim bntImportexcel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntImportexcel")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.lnkGetHQ = New System.Windows.Forms.LinkLabel
        Me.txtSIDFromHQ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LinkGroupObject = New System.Windows.Forms.LinkLabel
        Me.CboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboContact = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboPaymentTerm = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lnkPaymentTerm = New System.Windows.Forms.LinkLabel
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.dtpCreateDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.lnkEmployee = New System.Windows.Forms.LinkLabel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.chkValid = New System.Windows.Forms.CheckBox
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpValidDate = New System.Windows.Forms.DateTimePicker
        Me.lnkObject = New System.Windows.Forms.LinkLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtOrdinal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboPrice = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.gridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ViewImage = New System.Windows.Forms.ToolStripMenuItem
        Me.T_AddImage = New System.Windows.Forms.ToolStripMenuItem
        Me.grpProductDetail = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LabelCount = New Infragistics.Win.Misc.UltraLabel
        Me.LabelCurEndTotal = New System.Windows.Forms.Label
        Me.LabelCurTotalDiscount = New System.Windows.Forms.Label
        Me.LabelCurPercent = New System.Windows.Forms.Label
        Me.LabelCurTax = New System.Windows.Forms.Label
        Me.cboTax = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtTotalDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtTotalTax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCurrency = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtBarcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblton = New Infragistics.Win.Misc.UltraLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbProduct = New System.Windows.Forms.Label
        Me.ctMenuDiscount = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Ch2 = New System.Windows.Forms.CheckBox
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtFind1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtFind2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.grpListProduct = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.pnlMain_Fill_Panel = New System.Windows.Forms.Panel
        Me.grpDetail = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkNoFilterProduct = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.pnlSearch = New System.Windows.Forms.Panel
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.T_AddProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtSIDFromHQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuProduct.SuspendLayout()
        CType(Me.grpProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProductDetail.SuspendLayout()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.ctMenuDiscount.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpListProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpListProduct.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlMain_Fill_Panel.SuspendLayout()
        CType(Me.grpDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDetail.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.cboStatus)
        Me.UltraTabPageControl1.Controls.Add(Me.lnkGetHQ)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSIDFromHQ)
        Me.UltraTabPageControl1.Controls.Add(Me.LinkGroupObject)
        Me.UltraTabPageControl1.Controls.Add(Me.CboObjectGroup)
        Me.UltraTabPageControl1.Controls.Add(Me.cboContact)
        Me.UltraTabPageControl1.Controls.Add(Me.Label18)
        Me.UltraTabPageControl1.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl1.Controls.Add(Me.cboPaymentTerm)
        Me.UltraTabPageControl1.Controls.Add(Me.lnkPaymentTerm)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl1.Controls.Add(Me.Label8)
        Me.UltraTabPageControl1.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl1.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl1.Controls.Add(Me.dtpCreateDate)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.lnkEmployee)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl1.Controls.Add(Me.chkValid)
        Me.UltraTabPageControl1.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl1.Controls.Add(Me.Label7)
        Me.UltraTabPageControl1.Controls.Add(Me.dtpValidDate)
        Me.UltraTabPageControl1.Controls.Add(Me.lnkObject)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(745, 132)
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Đang báo giá", "Thành công", "Thất bại"})
        Me.cboStatus.Location = New System.Drawing.Point(492, 29)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(121, 21)
        Me.cboStatus.TabIndex = 108
        '
        'lnkGetHQ
        '
        Me.lnkGetHQ.AutoSize = True
        Me.lnkGetHQ.BackColor = System.Drawing.Color.Transparent
        Me.lnkGetHQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkGetHQ.Location = New System.Drawing.Point(615, 32)
        Me.lnkGetHQ.Name = "lnkGetHQ"
        Me.lnkGetHQ.Size = New System.Drawing.Size(126, 13)
        Me.lnkGetHQ.TabIndex = 107
        Me.lnkGetHQ.TabStop = True
        Me.lnkGetHQ.Text = "Tải dữ liệu Báo giá từ HQ"
        Me.lnkGetHQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkGetHQ.Visible = False
        '
        'txtSIDFromHQ
        '
        Appearance179.TextHAlignAsString = "Right"
        Me.txtSIDFromHQ.Appearance = Appearance179
        Me.txtSIDFromHQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSIDFromHQ.Location = New System.Drawing.Point(718, 1)
        Me.txtSIDFromHQ.MaxLength = 8
        Me.txtSIDFromHQ.Name = "txtSIDFromHQ"
        Me.txtSIDFromHQ.Size = New System.Drawing.Size(24, 22)
        Me.txtSIDFromHQ.TabIndex = 23
        Me.txtSIDFromHQ.Visible = False
        '
        'LinkGroupObject
        '
        Me.LinkGroupObject.AutoSize = True
        Me.LinkGroupObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkGroupObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroupObject.Location = New System.Drawing.Point(7, 29)
        Me.LinkGroupObject.Name = "LinkGroupObject"
        Me.LinkGroupObject.Size = New System.Drawing.Size(82, 13)
        Me.LinkGroupObject.TabIndex = 8
        Me.LinkGroupObject.TabStop = True
        Me.LinkGroupObject.Text = "Nhóm khách (*)"
        '
        'CboObjectGroup
        '
        Me.CboObjectGroup.AutoEdit = False
        Me.CboObjectGroup.AutoSize = False
        Me.CboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance381.BackColor = System.Drawing.SystemColors.Window
        Appearance381.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboObjectGroup.DisplayLayout.Appearance = Appearance381
        Me.CboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.CboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.CboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance384.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance384.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance384.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance384.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance384
        Appearance401.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance401
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance354.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance354.BackColor2 = System.Drawing.SystemColors.Control
        Appearance354.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance354.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance354
        Me.CboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.CboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance388.BackColor = System.Drawing.SystemColors.Window
        Appearance388.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance388
        Appearance389.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance389.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance389.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance389.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance389
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance390.BackColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance390
        Appearance391.BorderColor = System.Drawing.Color.Silver
        Appearance391.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance391
        Me.CboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.CboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance392.BackColor = System.Drawing.SystemColors.Control
        Appearance392.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance392.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance392.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance392.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance392
        Appearance393.TextHAlignAsString = "Left"
        Me.CboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance393
        Me.CboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance394.BackColor = System.Drawing.SystemColors.Window
        Appearance394.BorderColor = System.Drawing.Color.Silver
        Me.CboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance394
        Me.CboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance395.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance395
        Me.CboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboObjectGroup.Location = New System.Drawing.Point(94, 28)
        Me.CboObjectGroup.Name = "CboObjectGroup"
        Me.CboObjectGroup.Size = New System.Drawing.Size(334, 22)
        Me.CboObjectGroup.TabIndex = 9
        '
        'cboContact
        '
        Me.cboContact.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance396.BackColor = System.Drawing.SystemColors.Window
        Appearance396.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboContact.DisplayLayout.Appearance = Appearance396
        Me.cboContact.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.cboContact.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboContact.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboContact.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance397.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance397.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance397.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance397.BorderColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.GroupByBox.Appearance = Appearance397
        Appearance398.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboContact.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance398
        Me.cboContact.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance399.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance399.BackColor2 = System.Drawing.SystemColors.Control
        Appearance399.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance399.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboContact.DisplayLayout.GroupByBox.PromptAppearance = Appearance399
        Me.cboContact.DisplayLayout.MaxRowScrollRegions = 1
        Appearance400.BackColor = System.Drawing.SystemColors.Window
        Appearance400.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboContact.DisplayLayout.Override.ActiveCellAppearance = Appearance400
        Appearance402.BackColor = System.Drawing.SystemColors.Highlight
        Appearance402.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboContact.DisplayLayout.Override.ActiveRowAppearance = Appearance402
        Me.cboContact.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboContact.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance308.BackColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.Override.CardAreaAppearance = Appearance308
        Appearance169.BorderColor = System.Drawing.Color.Silver
        Appearance169.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboContact.DisplayLayout.Override.CellAppearance = Appearance169
        Me.cboContact.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboContact.DisplayLayout.Override.CellPadding = 0
        Appearance2.BackColor = System.Drawing.SystemColors.Control
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.Override.GroupByRowAppearance = Appearance2
        Appearance167.TextHAlignAsString = "Left"
        Me.cboContact.DisplayLayout.Override.HeaderAppearance = Appearance167
        Me.cboContact.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboContact.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance220.BackColor = System.Drawing.SystemColors.Window
        Appearance220.BorderColor = System.Drawing.Color.Silver
        Me.cboContact.DisplayLayout.Override.RowAppearance = Appearance220
        Me.cboContact.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboContact.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.cboContact.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboContact.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboContact.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboContact.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboContact.Location = New System.Drawing.Point(492, 52)
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(251, 23)
        Me.cboContact.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(432, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Liên hệ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress
        '
        Appearance159.BackColor = System.Drawing.Color.White
        Me.txtAddress.Appearance = Appearance159
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Location = New System.Drawing.Point(94, 77)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(480, 22)
        Me.txtAddress.TabIndex = 17
        Me.txtAddress.TabStop = False
        '
        'cboPaymentTerm
        '
        Me.cboPaymentTerm.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance160.BackColor = System.Drawing.SystemColors.Window
        Appearance160.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPaymentTerm.DisplayLayout.Appearance = Appearance160
        Me.cboPaymentTerm.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboPaymentTerm.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboPaymentTerm.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPaymentTerm.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance161.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance161.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance161.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance161.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.Appearance = Appearance161
        Appearance162.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance162
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance163.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance163.BackColor2 = System.Drawing.SystemColors.Control
        Appearance163.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance163.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.PromptAppearance = Appearance163
        Me.cboPaymentTerm.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPaymentTerm.DisplayLayout.MaxRowScrollRegions = 1
        Appearance164.BackColor = System.Drawing.SystemColors.Window
        Appearance164.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPaymentTerm.DisplayLayout.Override.ActiveCellAppearance = Appearance164
        Appearance168.BackColor = System.Drawing.SystemColors.Highlight
        Appearance168.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPaymentTerm.DisplayLayout.Override.ActiveRowAppearance = Appearance168
        Me.cboPaymentTerm.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPaymentTerm.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Appearance18.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPaymentTerm.DisplayLayout.Override.CellAppearance = Appearance18
        Me.cboPaymentTerm.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPaymentTerm.DisplayLayout.Override.CellPadding = 0
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.Override.GroupByRowAppearance = Appearance4
        Appearance1.TextHAlignAsString = "Left"
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderAppearance = Appearance1
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance174.BackColor = System.Drawing.SystemColors.Window
        Appearance174.BorderColor = System.Drawing.Color.Silver
        Me.cboPaymentTerm.DisplayLayout.Override.RowAppearance = Appearance174
        Me.cboPaymentTerm.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance177.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPaymentTerm.DisplayLayout.Override.TemplateAddRowAppearance = Appearance177
        Me.cboPaymentTerm.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPaymentTerm.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPaymentTerm.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPaymentTerm.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPaymentTerm.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPaymentTerm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentTerm.Location = New System.Drawing.Point(461, 101)
        Me.cboPaymentTerm.Name = "cboPaymentTerm"
        Me.cboPaymentTerm.Size = New System.Drawing.Size(282, 23)
        Me.cboPaymentTerm.TabIndex = 22
        '
        'lnkPaymentTerm
        '
        Me.lnkPaymentTerm.AutoSize = True
        Me.lnkPaymentTerm.BackColor = System.Drawing.Color.Transparent
        Me.lnkPaymentTerm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPaymentTerm.Location = New System.Drawing.Point(342, 103)
        Me.lnkPaymentTerm.Name = "lnkPaymentTerm"
        Me.lnkPaymentTerm.Size = New System.Drawing.Size(113, 13)
        Me.lnkPaymentTerm.TabIndex = 21
        Me.lnkPaymentTerm.TabStop = True
        Me.lnkPaymentTerm.Text = "Kỳ hạn thanh toán (*)"
        '
        'txtPhone
        '
        Appearance155.BackColor = System.Drawing.Color.White
        Me.txtPhone.Appearance = Appearance155
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Location = New System.Drawing.Point(580, 77)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(163, 22)
        Me.txtPhone.TabIndex = 18
        Me.txtPhone.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Địa chỉ-ĐT"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEmployee
        '
        Me.cboEmployee.AutoEdit = False
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance158.BackColor = System.Drawing.SystemColors.Window
        Appearance158.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance158
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance57
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance90.BackColor = System.Drawing.SystemColors.Highlight
        Appearance90.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance90
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance184.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance184
        Appearance186.BorderColor = System.Drawing.Color.Silver
        Appearance186.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance186
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance7
        Appearance8.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance9
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmployee.Location = New System.Drawing.Point(94, 101)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(244, 23)
        Me.cboEmployee.TabIndex = 20
        '
        'cboObject
        '
        Me.cboObject.AutoEdit = False
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance198.BackColor = System.Drawing.SystemColors.Window
        Appearance198.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance198
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11126.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11126.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11126.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11126.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance11126
        Appearance11127.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11127
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.BackColor2 = System.Drawing.SystemColors.Control
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Appearance99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance99
        Appearance270.BackColor = System.Drawing.SystemColors.Highlight
        Appearance270.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance270
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance271.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance271
        Appearance272.BorderColor = System.Drawing.Color.Silver
        Appearance272.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance272
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance273.BackColor = System.Drawing.SystemColors.Control
        Appearance273.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance273.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance273.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance273.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance273
        Appearance274.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance274
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance275.BackColor = System.Drawing.SystemColors.Window
        Appearance275.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance275
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance276.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance276
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObject.Location = New System.Drawing.Point(94, 52)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(334, 23)
        Me.cboObject.TabIndex = 13
        '
        'dtpCreateDate
        '
        Me.dtpCreateDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpCreateDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCreateDate.Location = New System.Drawing.Point(334, 4)
        Me.dtpCreateDate.Name = "dtpCreateDate"
        Me.dtpCreateDate.Size = New System.Drawing.Size(94, 21)
        Me.dtpCreateDate.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Số phiếu(*)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkEmployee
        '
        Me.lnkEmployee.AutoSize = True
        Me.lnkEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lnkEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkEmployee.Location = New System.Drawing.Point(7, 103)
        Me.lnkEmployee.Name = "lnkEmployee"
        Me.lnkEmployee.Size = New System.Drawing.Size(72, 13)
        Me.lnkEmployee.TabIndex = 19
        Me.lnkEmployee.TabStop = True
        Me.lnkEmployee.Text = "Nhân viên (*)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(432, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Tình trạng"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(265, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Ngày lập (*)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateID
        '
        Appearance277.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Appearance = Appearance277
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(153, 4)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(104, 22)
        Me.txtDateID.TabIndex = 2
        '
        'chkValid
        '
        Me.chkValid.AutoSize = True
        Me.chkValid.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkValid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkValid.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkValid.Location = New System.Drawing.Point(648, 6)
        Me.chkValid.Name = "chkValid"
        Me.chkValid.Size = New System.Drawing.Size(64, 17)
        Me.chkValid.TabIndex = 7
        Me.chkValid.Text = "Hiệu lực"
        Me.chkValid.UseVisualStyleBackColor = True
        '
        'txtNumID
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = Appearance24
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(94, 4)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(56, 22)
        Me.txtNumID.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(432, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Ngày hiệu lực (*)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpValidDate
        '
        Me.dtpValidDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpValidDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpValidDate.Location = New System.Drawing.Point(526, 4)
        Me.dtpValidDate.Name = "dtpValidDate"
        Me.dtpValidDate.Size = New System.Drawing.Size(97, 21)
        Me.dtpValidDate.TabIndex = 6
        '
        'lnkObject
        '
        Me.lnkObject.AutoSize = True
        Me.lnkObject.BackColor = System.Drawing.Color.Transparent
        Me.lnkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkObject.Location = New System.Drawing.Point(7, 54)
        Me.lnkObject.Name = "lnkObject"
        Me.lnkObject.Size = New System.Drawing.Size(80, 13)
        Me.lnkObject.TabIndex = 12
        Me.lnkObject.TabStop = True
        Me.lnkObject.Text = "Khách hàng (*)"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(745, 132)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(745, 132)
        Me.txtNote.TabIndex = 12
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateEdit)
        Me.UltraTabPageControl5.Controls.Add(Me.Label14)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateCreate)
        Me.UltraTabPageControl5.Controls.Add(Me.Label15)
        Me.UltraTabPageControl5.Controls.Add(Me.txtEditor)
        Me.UltraTabPageControl5.Controls.Add(Me.Label16)
        Me.UltraTabPageControl5.Controls.Add(Me.txtCreator)
        Me.UltraTabPageControl5.Controls.Add(Me.Label17)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(745, 132)
        '
        'txtDateEdit
        '
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance25
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(414, 52)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(325, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Ngày hiệu chỉnh"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateCreate
        '
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance26
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Location = New System.Drawing.Point(414, 17)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(150, 22)
        Me.txtDateCreate.TabIndex = 11
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(325, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Ngày tạo"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance27
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Location = New System.Drawing.Point(135, 52)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(44, 54)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 13)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Người hiệu chỉnh"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreator
        '
        Appearance143.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance143
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Location = New System.Drawing.Point(135, 17)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(44, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Người tạo"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSID
        '
        Me.txtSID.Location = New System.Drawing.Point(233, 13)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(126, 21)
        Me.txtSID.TabIndex = 16
        Me.txtSID.Visible = False
        '
        'txtOrdinal
        '
        Me.txtOrdinal.Location = New System.Drawing.Point(233, 37)
        Me.txtOrdinal.MaxLength = 50
        Me.txtOrdinal.Name = "txtOrdinal"
        Me.txtOrdinal.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOrdinal.Size = New System.Drawing.Size(126, 21)
        Me.txtOrdinal.TabIndex = 17
        Me.txtOrdinal.Text = "0 - txtOrdinal: invisible"
        Me.txtOrdinal.Visible = False
        '
        'cboPrice
        '
        Appearance11064.FontData.SizeInPoints = 9.0!
        Appearance11064.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11064.TextHAlignAsString = "Right"
        Me.cboPrice.Appearance = Appearance11064
        Me.cboPrice.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance11010.BackColor = System.Drawing.SystemColors.Window
        Appearance11010.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPrice.DisplayLayout.Appearance = Appearance11010
        Me.cboPrice.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        Me.cboPrice.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboPrice.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrice.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance39822.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance39822.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39822.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39822.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.GroupByBox.Appearance = Appearance39822
        Appearance39823.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPrice.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39823
        Me.cboPrice.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance39824.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39824.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39824.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39824.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPrice.DisplayLayout.GroupByBox.PromptAppearance = Appearance39824
        Me.cboPrice.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPrice.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39825.BackColor = System.Drawing.SystemColors.Window
        Appearance39825.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPrice.DisplayLayout.Override.ActiveCellAppearance = Appearance39825
        Appearance39826.BackColor = System.Drawing.SystemColors.Highlight
        Appearance39826.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPrice.DisplayLayout.Override.ActiveRowAppearance = Appearance39826
        Me.cboPrice.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPrice.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance39827.BackColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.Override.CardAreaAppearance = Appearance39827
        Appearance39828.BorderColor = System.Drawing.Color.Silver
        Appearance39828.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPrice.DisplayLayout.Override.CellAppearance = Appearance39828
        Me.cboPrice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPrice.DisplayLayout.Override.CellPadding = 0
        Appearance295.BackColor = System.Drawing.SystemColors.Control
        Appearance295.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance295.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance295.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance295.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.Override.GroupByRowAppearance = Appearance295
        Appearance338.TextHAlignAsString = "Left"
        Me.cboPrice.DisplayLayout.Override.HeaderAppearance = Appearance338
        Me.cboPrice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPrice.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance333.BackColor = System.Drawing.SystemColors.Window
        Appearance333.BorderColor = System.Drawing.Color.Silver
        Me.cboPrice.DisplayLayout.Override.RowAppearance = Appearance333
        Me.cboPrice.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance332.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPrice.DisplayLayout.Override.TemplateAddRowAppearance = Appearance332
        Me.cboPrice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPrice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPrice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPrice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPrice.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPrice.Location = New System.Drawing.Point(0, 0)
        Me.cboPrice.Name = "cboPrice"
        Me.cboPrice.Size = New System.Drawing.Size(146, 24)
        Me.cboPrice.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cboPrice, "Đơn giá")
        '
        'grid
        '
        Appearance334.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance334
        UltraGridBand7.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand7.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance335.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand7.Override.RowAppearance = Appearance335
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance226.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance226
        Appearance229.BackColor = System.Drawing.Color.RoyalBlue
        Appearance229.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance229.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance229.FontData.BoldAsString = "True"
        Appearance229.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance229
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance230.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance230
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance304.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance304
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance138.BackColor = System.Drawing.Color.AliceBlue
        Appearance138.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance138.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance138.FontData.BoldAsString = "True"
        Appearance138.TextHAlignAsString = "Left"
        Appearance138.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance138
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance139.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance139
        Appearance140.BackColor = System.Drawing.Color.AliceBlue
        Appearance140.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance140
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance141.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance141.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance141.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance141
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(1, 20)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(747, 214)
        Me.grid.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.grid, "Danh sách hàng báo giá")
        '
        'gridProduct
        '
        Appearance307.BackColor = System.Drawing.Color.White
        Me.gridProduct.DisplayLayout.Appearance = Appearance307
        UltraGridBand8.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand8.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance314.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand8.Override.RowAppearance = Appearance314
        Me.gridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.gridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.gridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.gridProduct.DisplayLayout.InterBandSpacing = 10
        Me.gridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.gridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance361.BackColor = System.Drawing.Color.RoyalBlue
        Appearance361.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance361.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance361.FontData.BoldAsString = "True"
        Appearance361.ForeColor = System.Drawing.Color.White
        Me.gridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance361
        Me.gridProduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.gridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.gridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.gridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance362.BackColor = System.Drawing.Color.Transparent
        Me.gridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance362
        Me.gridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.gridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.gridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.gridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.gridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance363.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance363
        Me.gridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance364.BackColor = System.Drawing.Color.AliceBlue
        Appearance364.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance364.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance364.FontData.BoldAsString = "True"
        Appearance364.TextHAlignAsString = "Left"
        Appearance364.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.gridProduct.DisplayLayout.Override.HeaderAppearance = Appearance364
        Me.gridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance315.BackColor = System.Drawing.Color.AliceBlue
        Me.gridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance315
        Appearance21.BackColor = System.Drawing.Color.AliceBlue
        Appearance21.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance21
        Me.gridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.gridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.gridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance267.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance267.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance267.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance267.ForeColor = System.Drawing.Color.Black
        Me.gridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance267
        Me.gridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.gridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.gridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.gridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridProduct.Location = New System.Drawing.Point(1, 69)
        Me.gridProduct.Name = "gridProduct"
        Me.gridProduct.Size = New System.Drawing.Size(213, 509)
        Me.gridProduct.TabIndex = 2
        '
        'ctMenuProduct
        '
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddProduct, Me.T_View, Me.T_ViewImage, Me.T_AddImage})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(153, 114)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.Size = New System.Drawing.Size(137, 22)
        Me.T_View.Text = "Xem chi tiết"
        '
        'T_ViewImage
        '
        Me.T_ViewImage.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewImage.Image = Global.TorbeVia.Desktop.My.Resources.Resources.CapNhapGiaHH
        Me.T_ViewImage.Name = "T_ViewImage"
        Me.T_ViewImage.Size = New System.Drawing.Size(137, 22)
        Me.T_ViewImage.Text = "Xem hình"
        '
        'T_AddImage
        '
        Me.T_AddImage.ForeColor = System.Drawing.Color.Navy
        Me.T_AddImage.Image = Global.TorbeVia.Desktop.My.Resources.Resources.add
        Me.T_AddImage.Name = "T_AddImage"
        Me.T_AddImage.Size = New System.Drawing.Size(137, 22)
        Me.T_AddImage.Text = "Thêm hình"
        '
        'grpProductDetail
        '
        Me.grpProductDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.FlatBottomSingleLine
        Appearance540.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grpProductDetail.ContentAreaAppearance = Appearance540
        Me.grpProductDetail.ContentPadding.Bottom = 3
        Me.grpProductDetail.ContentPadding.Top = 3
        Me.grpProductDetail.Controls.Add(Me.GridUnit)
        Me.grpProductDetail.Controls.Add(Me.grid)
        Me.grpProductDetail.Controls.Add(Me.Panel4)
        Me.grpProductDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpProductDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProductDetail.Location = New System.Drawing.Point(1, 219)
        Me.grpProductDetail.Name = "grpProductDetail"
        Me.grpProductDetail.Size = New System.Drawing.Size(749, 359)
        Me.grpProductDetail.TabIndex = 4
        Me.grpProductDetail.Text = "Danh sách hàng báo giá"
        '
        'GridUnit
        '
        Appearance506.BackColor = System.Drawing.Color.White
        Appearance506.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance506
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance485.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance485.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance485.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance485
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(275, 81)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(241, 47)
        Me.GridUnit.TabIndex = 6
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.LabelCount)
        Me.Panel4.Controls.Add(Me.LabelCurEndTotal)
        Me.Panel4.Controls.Add(Me.LabelCurTotalDiscount)
        Me.Panel4.Controls.Add(Me.LabelCurPercent)
        Me.Panel4.Controls.Add(Me.LabelCurTax)
        Me.Panel4.Controls.Add(Me.cboTax)
        Me.Panel4.Controls.Add(Me.txtSID)
        Me.Panel4.Controls.Add(Me.txtDiscount)
        Me.Panel4.Controls.Add(Me.txtPercent)
        Me.Panel4.Controls.Add(Me.txtMPercent)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtOrdinal)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txtTotalDiscount)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.txtEndTotal)
        Me.Panel4.Controls.Add(Me.txtTotalTax)
        Me.Panel4.Controls.Add(Me.txtCurrency)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(1, 234)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(747, 121)
        Me.Panel4.TabIndex = 3
        '
        'LabelCount
        '
        Appearance4034.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelCount.Appearance = Appearance4034
        Me.LabelCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCount.Location = New System.Drawing.Point(13, 96)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(200, 19)
        Me.LabelCount.TabIndex = 106
        '
        'LabelCurEndTotal
        '
        Me.LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurEndTotal.AutoSize = True
        Me.LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurEndTotal.Location = New System.Drawing.Point(716, 98)
        Me.LabelCurEndTotal.Name = "LabelCurEndTotal"
        Me.LabelCurEndTotal.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurEndTotal.TabIndex = 23
        Me.LabelCurEndTotal.Text = "VND"
        Me.LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurTotalDiscount
        '
        Me.LabelCurTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTotalDiscount.AutoSize = True
        Me.LabelCurTotalDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTotalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTotalDiscount.Location = New System.Drawing.Point(716, 10)
        Me.LabelCurTotalDiscount.Name = "LabelCurTotalDiscount"
        Me.LabelCurTotalDiscount.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurTotalDiscount.TabIndex = 20
        Me.LabelCurTotalDiscount.Text = "VND"
        Me.LabelCurTotalDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurPercent
        '
        Me.LabelCurPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurPercent.AutoSize = True
        Me.LabelCurPercent.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurPercent.Location = New System.Drawing.Point(716, 66)
        Me.LabelCurPercent.Name = "LabelCurPercent"
        Me.LabelCurPercent.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurPercent.TabIndex = 22
        Me.LabelCurPercent.Text = "VND"
        Me.LabelCurPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurTax
        '
        Me.LabelCurTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTax.AutoSize = True
        Me.LabelCurTax.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTax.Location = New System.Drawing.Point(716, 37)
        Me.LabelCurTax.Name = "LabelCurTax"
        Me.LabelCurTax.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurTax.TabIndex = 21
        Me.LabelCurTax.Text = "VND"
        Me.LabelCurTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTax
        '
        Me.cboTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance539.ForeColor = System.Drawing.Color.DarkRed
        Appearance539.TextHAlignAsString = "Right"
        Me.cboTax.Appearance = Appearance539
        Me.cboTax.AutoSize = False
        Me.cboTax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4032.FontData.SizeInPoints = 12.0!
        Appearance4032.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4032.TextHAlignAsString = "Right"
        Me.cboTax.ItemAppearance = Appearance4032
        Me.cboTax.Location = New System.Drawing.Point(514, 32)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(65, 25)
        Me.cboTax.SyncWithCurrencyManager = False
        Me.cboTax.TabIndex = 4
        '
        'txtDiscount
        '
        Appearance538.TextHAlignAsString = "Right"
        Me.txtDiscount.Appearance = Appearance538
        Me.txtDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.Location = New System.Drawing.Point(61, 32)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(117, 22)
        Me.txtDiscount.TabIndex = 13
        Me.txtDiscount.Text = "0"
        Me.txtDiscount.Visible = False
        '
        'txtPercent
        '
        Me.txtPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance564.FontData.BoldAsString = "True"
        Appearance564.FontData.SizeInPoints = 9.75!
        Appearance564.ForeColor = System.Drawing.Color.DarkRed
        Appearance564.TextHAlignAsString = "Right"
        Me.txtPercent.Appearance = Appearance564
        Me.txtPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercent.Location = New System.Drawing.Point(514, 60)
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.Size = New System.Drawing.Size(65, 25)
        Me.txtPercent.TabIndex = 8
        Me.txtPercent.Text = "0"
        '
        'txtMPercent
        '
        Me.txtMPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4080.BackColor = System.Drawing.Color.White
        Appearance4080.FontData.BoldAsString = "True"
        Appearance4080.FontData.SizeInPoints = 9.75!
        Appearance4080.ForeColor = System.Drawing.Color.DarkRed
        Appearance4080.TextHAlignAsString = "Right"
        Me.txtMPercent.Appearance = Appearance4080
        Me.txtMPercent.BackColor = System.Drawing.Color.White
        Me.txtMPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPercent.Location = New System.Drawing.Point(605, 61)
        Me.txtMPercent.Name = "txtMPercent"
        Me.txtMPercent.Size = New System.Drawing.Size(110, 25)
        Me.txtMPercent.TabIndex = 9
        Me.txtMPercent.Text = "0"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(445, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Tiền thuế"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(445, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Tổng cộng"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(445, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Giảm giá"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(581, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 16)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "%"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(583, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "%"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Tiền tệ"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Visible = False
        '
        'txtTotalDiscount
        '
        Me.txtTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.Color.LemonChiffon
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.SizeInPoints = 9.75!
        Appearance28.ForeColor = System.Drawing.Color.DarkRed
        Appearance28.TextHAlignAsString = "Right"
        Me.txtTotalDiscount.Appearance = Appearance28
        Me.txtTotalDiscount.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDiscount.Location = New System.Drawing.Point(514, 5)
        Me.txtTotalDiscount.MaxLength = 50
        Me.txtTotalDiscount.Name = "txtTotalDiscount"
        Me.txtTotalDiscount.ReadOnly = True
        Me.txtTotalDiscount.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTotalDiscount.Size = New System.Drawing.Size(201, 25)
        Me.txtTotalDiscount.TabIndex = 2
        Me.txtTotalDiscount.TabStop = False
        Me.txtTotalDiscount.Text = "0"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(445, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Thành tiền"
        '
        'txtEndTotal
        '
        Me.txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance536.BackColor = System.Drawing.Color.Red
        Appearance536.FontData.BoldAsString = "True"
        Appearance536.ForeColor = System.Drawing.Color.Yellow
        Appearance536.TextHAlignAsString = "Right"
        Me.txtEndTotal.Appearance = Appearance536
        Me.txtEndTotal.BackColor = System.Drawing.Color.Red
        Me.txtEndTotal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTotal.Location = New System.Drawing.Point(514, 89)
        Me.txtEndTotal.MaxLength = 50
        Me.txtEndTotal.Name = "txtEndTotal"
        Me.txtEndTotal.ReadOnly = True
        Me.txtEndTotal.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEndTotal.Size = New System.Drawing.Size(201, 29)
        Me.txtEndTotal.TabIndex = 12
        Me.txtEndTotal.TabStop = False
        Me.txtEndTotal.Text = "0"
        '
        'txtTotalTax
        '
        Me.txtTotalTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4071.BackColor = System.Drawing.Color.LemonChiffon
        Appearance4071.FontData.BoldAsString = "True"
        Appearance4071.FontData.SizeInPoints = 9.75!
        Appearance4071.ForeColor = System.Drawing.Color.DarkRed
        Appearance4071.TextHAlignAsString = "Right"
        Me.txtTotalTax.Appearance = Appearance4071
        Me.txtTotalTax.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalTax.Location = New System.Drawing.Point(605, 33)
        Me.txtTotalTax.MaxLength = 50
        Me.txtTotalTax.Name = "txtTotalTax"
        Me.txtTotalTax.Size = New System.Drawing.Size(110, 25)
        Me.txtTotalTax.TabIndex = 6
        Me.txtTotalTax.Text = "0"
        '
        'txtCurrency
        '
        Me.txtCurrency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrency.Location = New System.Drawing.Point(61, 7)
        Me.txtCurrency.MaxLength = 50
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCurrency.Size = New System.Drawing.Size(117, 22)
        Me.txtCurrency.TabIndex = 1
        Me.txtCurrency.TabStop = False
        Me.txtCurrency.Visible = False
        '
        'txtQuantity
        '
        Appearance569.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance569.TextHAlignAsString = "Right"
        Appearance569.TextVAlignAsString = "Middle"
        Me.txtQuantity.Appearance = Appearance569
        Me.txtQuantity.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.txtQuantity.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtQuantity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(3, 0)
        Me.txtQuantity.MaxLength = 50
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(51, 24)
        Me.txtQuantity.TabIndex = 1
        Me.txtQuantity.Text = "1"
        Me.ToolTip1.SetToolTip(Me.txtQuantity, "Số lượng")
        '
        'txtBarcode
        '
        Appearance475.FontData.BoldAsString = "True"
        Appearance475.FontData.SizeInPoints = 26.25!
        Me.txtBarcode.Appearance = Appearance475
        Me.txtBarcode.AutoSize = False
        Me.txtBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarcode.Location = New System.Drawing.Point(97, 5)
        Me.txtBarcode.MaxLength = 50
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBarcode.Size = New System.Drawing.Size(452, 51)
        Me.txtBarcode.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.Panel5)
        Me.Panel7.Controls.Add(Me.txtQuantity)
        Me.Panel7.Controls.Add(Me.lblton)
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Controls.Add(Me.Panel2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(549, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Panel7.Size = New System.Drawing.Size(149, 51)
        Me.Panel7.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(54, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(3, 24)
        Me.Panel5.TabIndex = 6
        '
        'lblton
        '
        Appearance557.BackColor = System.Drawing.Color.LemonChiffon
        Appearance557.BorderColor = System.Drawing.Color.DarkGray
        Appearance557.ForeColor = System.Drawing.Color.Red
        Appearance557.TextHAlignAsString = "Right"
        Appearance557.TextVAlignAsString = "Middle"
        Me.lblton.Appearance = Appearance557
        Me.lblton.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblton.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblton.Location = New System.Drawing.Point(57, 0)
        Me.lblton.Name = "lblton"
        Me.lblton.Size = New System.Drawing.Size(92, 24)
        Me.lblton.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(146, 3)
        Me.Panel3.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.cboPrice)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(146, 24)
        Me.Panel2.TabIndex = 4
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.btnAdd)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(698, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Panel8.Size = New System.Drawing.Size(51, 51)
        Me.Panel8.TabIndex = 3
        '
        'btnAdd
        '
        Appearance566.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance566.BackColor2 = System.Drawing.Color.White
        Appearance566.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance566.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance566.FontData.BoldAsString = "True"
        Appearance566.Image = Global.TorbeVia.Desktop.My.Resources.Resources.down
        Appearance566.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance566.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance566
        Me.btnAdd.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance126.BackColor = System.Drawing.Color.Yellow
        Appearance126.BackColor2 = System.Drawing.Color.White
        Appearance126.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAdd.HotTrackAppearance = Appearance126
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAdd.Location = New System.Drawing.Point(3, 0)
        Me.btnAdd.Name = "btnAdd"
        Appearance11009.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11009.BackColor2 = System.Drawing.Color.White
        Appearance11009.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAdd.PressedAppearance = Appearance11009
        Me.btnAdd.Size = New System.Drawing.Size(48, 51)
        Me.btnAdd.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Chọn khách hàng từ danh sách")
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.lbProduct)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Panel6.Size = New System.Drawing.Size(97, 51)
        Me.Panel6.TabIndex = 0
        '
        'lbProduct
        '
        Me.lbProduct.BackColor = System.Drawing.Color.Transparent
        Me.lbProduct.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProduct.Location = New System.Drawing.Point(10, 4)
        Me.lbProduct.Name = "lbProduct"
        Me.lbProduct.Size = New System.Drawing.Size(76, 42)
        Me.lbProduct.TabIndex = 11
        Me.lbProduct.Text = "Mã hàng (F9)"
        Me.lbProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctMenuDiscount
        '
        Me.ctMenuDiscount.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_DEL, Me.T_Layout})
        Me.ctMenuDiscount.Name = "ContextMenuStrip1"
        Me.ctMenuDiscount.Size = New System.Drawing.Size(176, 92)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(175, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit1
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "Ctrl+H"
        Me.T_Edit.Size = New System.Drawing.Size(175, 22)
        Me.T_Edit.Text = "Hiệu chỉnh"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(175, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = Global.TorbeVia.Desktop.My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(175, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(898, 528)
        '
        'UltraTabControl1
        '
        Appearance11063.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance11063
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl1.Location = New System.Drawing.Point(1, 3)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(749, 155)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005FlatEdge
        Me.UltraTabControl1.TabIndex = 1
        UltraTab1.Key = "001"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Thông tin chính"
        UltraTab2.Key = "002"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Ghi chú"
        UltraTab3.Key = "003"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Theo dõi"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(745, 132)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.FlatBottomSingleLine
        Me.UltraGroupBox1.Controls.Add(Me.Ch2)
        Me.UltraGroupBox1.Controls.Add(Me.LabelBottom)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 605)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(974, 36)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Ch2
        '
        Me.Ch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ch2.AutoSize = True
        Me.Ch2.Location = New System.Drawing.Point(759, 13)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(93, 17)
        Me.Ch2.TabIndex = 50
        Me.Ch2.Text = "Tìm mã và tên"
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'LabelBottom
        '
        Appearance360.BackColor = System.Drawing.Color.Transparent
        Appearance360.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance360.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance360.FontData.BoldAsString = "True"
        Appearance360.FontData.SizeInPoints = 8.0!
        Appearance360.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance360.TextHAlignAsString = "Right"
        Appearance360.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance360
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(1, -1)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(972, 36)
        Me.LabelBottom.TabIndex = 46
        Me.LabelBottom.Visible = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(898, 528)
        '
        'txtFind1
        '
        Me.txtFind1.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtFind1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind1.Location = New System.Drawing.Point(40, 0)
        Me.txtFind1.MaxLength = 50
        Me.txtFind1.Name = "txtFind1"
        Me.txtFind1.Size = New System.Drawing.Size(116, 25)
        Me.txtFind1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtFind1, "Tim kiem nhanh")
        '
        'txtFind2
        '
        Me.txtFind2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFind2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind2.Location = New System.Drawing.Point(156, 0)
        Me.txtFind2.MaxLength = 50
        Me.txtFind2.Name = "txtFind2"
        Me.txtFind2.Size = New System.Drawing.Size(57, 25)
        Me.txtFind2.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtFind2, "Tim kiem nhanh")
        Me.txtFind2.Visible = False
        '
        'grpListProduct
        '
        Me.grpListProduct.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.FlatBottomSingleLine
        Me.grpListProduct.ContentPadding.Top = 3
        Me.grpListProduct.Controls.Add(Me.gridProduct)
        Me.grpListProduct.Controls.Add(Me.Panel13)
        Me.grpListProduct.Controls.Add(Me.cboGroup)
        Me.grpListProduct.Controls.Add(Me.Label6)
        Me.grpListProduct.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpListProduct.Location = New System.Drawing.Point(759, 26)
        Me.grpListProduct.Name = "grpListProduct"
        Me.grpListProduct.Size = New System.Drawing.Size(215, 579)
        Me.grpListProduct.TabIndex = 3
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.txtFind2)
        Me.Panel13.Controls.Add(Me.txtFind1)
        Me.Panel13.Controls.Add(Me.Label19)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(1, 41)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(213, 28)
        Me.Panel13.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 28)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "CtrF"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroup
        '
        Appearance562.BackColor = System.Drawing.Color.White
        Me.cboGroup.Appearance = Appearance562
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance565.BackColor = System.Drawing.SystemColors.Window
        Appearance565.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance565
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand9.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance567.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance567.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance567.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance567.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance567
        Appearance11013.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11013
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance571.BackColor = System.Drawing.SystemColors.Highlight
        Appearance571.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance571
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance572.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance572
        Appearance573.BorderColor = System.Drawing.Color.Silver
        Appearance573.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance573
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance577.BackColor = System.Drawing.SystemColors.Control
        Appearance577.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance577.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance577.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance577.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance577
        Appearance36.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance578.BackColor = System.Drawing.SystemColors.Window
        Appearance578.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance578
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4051.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4051
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboGroup.Location = New System.Drawing.Point(1, 18)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(213, 23)
        Me.cboGroup.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(1, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(213, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Nhóm hàng"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.Controls.Add(Me.Panel1)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(974, 46)
        Me.pnlMain.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(974, 46)
        Me.Panel1.TabIndex = 0
        '
        'lblTitle
        '
        Appearance550.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance550.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance550.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance550.FontData.BoldAsString = "True"
        Appearance550.FontData.SizeInPoints = 14.0!
        Appearance550.Image = Global.TorbeVia.Desktop.My.Resources.Resources.PhieuBaoGia01
        Appearance550.TextHAlignAsString = "Left"
        Appearance550.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance550
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(710, 46)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "BẢNG BÁO GIÁ"
        '
        'UltraLabel1
        '
        Appearance549.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance549.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance549.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance549.FontData.BoldAsString = "True"
        Appearance549.FontData.SizeInPoints = 10.0!
        Appearance549.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance549.TextHAlignAsString = "Right"
        Appearance549.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance549
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(710, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(264, 46)
        Me.UltraLabel1.TabIndex = 17
        Me.UltraLabel1.Text = "Phải thu:  0 VND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phải trả:   0 VND"
        '
        'pnlMain_Fill_Panel
        '
        Me.pnlMain_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain_Fill_Panel.Controls.Add(Me.grpDetail)
        Me.pnlMain_Fill_Panel.Controls.Add(Me.CollapsibleSplitter1)
        Me.pnlMain_Fill_Panel.Controls.Add(Me.grpListProduct)
        Me.pnlMain_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.pnlMain_Fill_Panel.Controls.Add(Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.pnlMain_Fill_Panel.Controls.Add(Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.pnlMain_Fill_Panel.Controls.Add(Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.pnlMain_Fill_Panel.Controls.Add(Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.pnlMain_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlMain_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain_Fill_Panel.Location = New System.Drawing.Point(0, 46)
        Me.pnlMain_Fill_Panel.Name = "pnlMain_Fill_Panel"
        Me.pnlMain_Fill_Panel.Size = New System.Drawing.Size(974, 641)
        Me.pnlMain_Fill_Panel.TabIndex = 1
        '
        'grpDetail
        '
        Me.grpDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.FlatBottomSingleLine
        Me.grpDetail.ContentPadding.Top = 3
        Me.grpDetail.Controls.Add(Me.chkNoFilterProduct)
        Me.grpDetail.Controls.Add(Me.grpProductDetail)
        Me.grpDetail.Controls.Add(Me.pnlSearch)
        Me.grpDetail.Controls.Add(Me.UltraTabControl1)
        Me.grpDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDetail.Location = New System.Drawing.Point(0, 26)
        Me.grpDetail.Name = "grpDetail"
        Me.grpDetail.Size = New System.Drawing.Size(751, 579)
        Me.grpDetail.TabIndex = 0
        '
        'chkNoFilterProduct
        '
        Me.chkNoFilterProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Appearance = Appearance52
        Me.chkNoFilterProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Location = New System.Drawing.Point(593, 4)
        Me.chkNoFilterProduct.Name = "chkNoFilterProduct"
        Me.chkNoFilterProduct.Size = New System.Drawing.Size(155, 19)
        Me.chkNoFilterProduct.TabIndex = 5
        Me.chkNoFilterProduct.Text = "Không dùng DS hàng hóa"
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.txtBarcode)
        Me.pnlSearch.Controls.Add(Me.Panel7)
        Me.pnlSearch.Controls.Add(Me.Panel8)
        Me.pnlSearch.Controls.Add(Me.Panel6)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Location = New System.Drawing.Point(1, 158)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.pnlSearch.Size = New System.Drawing.Size(749, 61)
        Me.pnlSearch.TabIndex = 2
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.grpListProduct
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(751, 26)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 36
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        '_pnlMain_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_pnlMain_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 615)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.pnlMain_Fill_Panel
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        btnEdit.InstanceProps.IsFirstInGroup = True
        btnSave.InstanceProps.IsFirstInGroup = True
        In_an.InstanceProps.IsFirstInGroup = True
        bntImportexcel.InstanceProps.IsFirstInGroup = True
        btnExit.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnFirst, btnPre, btnNext, btnLast, btnEdit, btnSaveClose, btnSave, In_an, bntImportexcel, btnExit})
        UltraToolbar1.Text = "ToolMenu1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance283.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_beginning
        btnFirst1.SharedProps.AppearancesSmall.Appearance = Appearance283
        btnFirst1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnFirst1.SharedProps.ToolTipText = "Đơn đặt hàng bán đầu tiên"
        btnFirst1.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnFirst1.SharedProps.Visible = False
        Appearance287.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_left
        btnPre1.SharedProps.AppearancesSmall.Appearance = Appearance287
        btnPre1.SharedProps.Caption = "btnPre"
        btnPre1.SharedProps.ToolTipText = "Đơn đặt hàng bán trước đó"
        btnPre1.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnPre1.SharedProps.Visible = False
        Appearance288.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_right
        btnNext1.SharedProps.AppearancesSmall.Appearance = Appearance288
        btnNext1.SharedProps.Caption = "btnNext"
        btnNext1.SharedProps.ToolTipText = "Đơn đặt hàng bán kế tiếp"
        btnNext1.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnNext1.SharedProps.Visible = False
        Appearance291.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_end
        btnLast1.SharedProps.AppearancesSmall.Appearance = Appearance291
        btnLast1.SharedProps.Caption = "btnLast"
        btnLast1.SharedProps.ToolTipText = "Đơn đặt hàng bán cuối cùng"
        btnLast1.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnLast1.SharedProps.Visible = False
        Appearance425.FontData.BoldAsString = "True"
        Appearance425.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_yellow
        Appearance425.TextHAlignAsString = "Left"
        btnSaveClose1.SharedProps.AppearancesSmall.Appearance = Appearance425
        btnSaveClose1.SharedProps.Caption = "Lưu và thoát (F4)"
        btnSaveClose1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance426.FontData.BoldAsString = "True"
        Appearance426.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_blue
        Appearance426.TextHAlignAsString = "Left"
        btnSave1.SharedProps.AppearancesSmall.Appearance = Appearance426
        btnSave1.SharedProps.Caption = "&Lưu (F2)"
        btnSave1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance428.FontData.BoldAsString = "True"
        Appearance428.Image = Global.TorbeVia.Desktop.My.Resources.Resources.cancl_32
        Appearance428.TextHAlignAsString = "Left"
        btnExit1.SharedProps.AppearancesSmall.Appearance = Appearance428
        btnExit1.SharedProps.Caption = "Thoát (ESC)"
        btnExit1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance429.FontData.BoldAsString = "True"
        Appearance429.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Appearance429.TextHAlignAsString = "Left"
        In_an1.SharedProps.AppearancesSmall.Appearance = Appearance429
        In_an1.SharedProps.Caption = "In ấn (Ctrl+P)"
        In_an1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance380.Image = Global.TorbeVia.Desktop.My.Resources.Resources.graphics_tablet1
        Appearance380.TextHAlignAsString = "Left"
        View.SharedProps.AppearancesSmall.Appearance = Appearance380
        View.SharedProps.Caption = "Xem (Ctrl+X)"
        View.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance285.FontData.BoldAsString = "True"
        Appearance285.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Appearance285.TextHAlignAsString = "Left"
        btnEdit1.SharedProps.AppearancesSmall.Appearance = Appearance285
        btnEdit1.SharedProps.Caption = "Hiệu chỉnh (F6)"
        btnEdit1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnEdit1.SharedProps.Visible = False
        Appearance40.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        bntImportexcel1.SharedProps.AppearancesSmall.Appearance = Appearance40
        bntImportexcel1.SharedProps.Caption = "Import excel"
        bntImportexcel1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnFirst1, btnPre1, btnNext1, btnLast1, btnSaveClose1, btnSave1, btnExit1, In_an1, View, btnEdit1, bntImportexcel1})
        '
        '_pnlMain_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(974, 26)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_pnlMain_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 615)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_pnlMain_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_pnlMain_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(974, 26)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 641)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(974, 0)
        Me._pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'T_AddProduct
        '
        Me.T_AddProduct.Image = Global.TorbeVia.Desktop.My.Resources.Resources.add
        Me.T_AddProduct.Name = "T_AddProduct"
        Me.T_AddProduct.Size = New System.Drawing.Size(152, 22)
        Me.T_AddProduct.Text = "Thêm mới"
        '
        'FrmNewQuote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(974, 687)
        Me.Controls.Add(Me.pnlMain_Fill_Panel)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewQuote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.txtSIDFromHQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuProduct.ResumeLayout(False)
        CType(Me.grpProductDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProductDetail.ResumeLayout(False)
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ctMenuDiscount.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpListProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpListProduct.ResumeLayout(False)
        Me.grpListProduct.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlMain_Fill_Panel.ResumeLayout(False)
        CType(Me.grpDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDetail.ResumeLayout(False)
        Me.pnlSearch.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
