Partial Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnInan")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportExcel")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnClosed")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnClosed")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnInan")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportExcel")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblStore1 = New System.Windows.Forms.Label
        Me.cboStore1 = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LinkGroupObject = New System.Windows.Forms.LinkLabel
        Me.CboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.cboModeImport = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LinklbModeImport = New System.Windows.Forms.LinkLabel
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtChar = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtInvoice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label15 = New System.Windows.Forms.Label
        Me.LinkEmployee = New System.Windows.Forms.LinkLabel
        Me.LinkObject = New System.Windows.Forms.LinkLabel
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.dtImportDate = New System.Windows.Forms.DateTimePicker
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblDC_SDT = New System.Windows.Forms.Label
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNote = New System.Windows.Forms.RichTextBox
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbmanager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GroupBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.Ch2 = New System.Windows.Forms.CheckBox
        Me.LabelCount = New Infragistics.Win.Misc.UltraLabel
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.txtFind2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtFind1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboStore = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lbStore = New System.Windows.Forms.Label
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkNoFilterProduct = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.grbProductDetail = New Infragistics.Win.Misc.UltraGroupBox
        Me.gridStore = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabelCurEndTotal = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PanelSearch = New System.Windows.Forms.Panel
        Me.txtBarcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.txtPrice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.lblton = New Infragistics.Win.Misc.UltraLabel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.lbProduct = New System.Windows.Forms.Label
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ctMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ViewImage = New System.Windows.Forms.ToolStripMenuItem
        Me.T_AddImage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboStore1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModeImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbmanager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProductDetail.SuspendLayout()
        CType(Me.gridStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSearch.SuspendLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.ctMenuProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.lblStore1)
        Me.UltraTabPageControl5.Controls.Add(Me.cboStore1)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkGroupObject)
        Me.UltraTabPageControl5.Controls.Add(Me.CboObjectGroup)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkLabel1)
        Me.UltraTabPageControl5.Controls.Add(Me.cboModeImport)
        Me.UltraTabPageControl5.Controls.Add(Me.LinklbModeImport)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtChar)
        Me.UltraTabPageControl5.Controls.Add(Me.txtInvoice)
        Me.UltraTabPageControl5.Controls.Add(Me.Label15)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.Label16)
        Me.UltraTabPageControl5.Controls.Add(Me.dtImportDate)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.lblDC_SDT)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(708, 132)
        '
        'lblStore1
        '
        Me.lblStore1.AutoSize = True
        Me.lblStore1.BackColor = System.Drawing.Color.Transparent
        Me.lblStore1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore1.Location = New System.Drawing.Point(403, 34)
        Me.lblStore1.Name = "lblStore1"
        Me.lblStore1.Size = New System.Drawing.Size(52, 13)
        Me.lblStore1.TabIndex = 11
        Me.lblStore1.Text = "Kho hàng"
        Me.lblStore1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStore1
        '
        Me.cboStore1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore1.DisplayLayout.Appearance = Appearance1
        Me.cboStore1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboStore1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboStore1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cboStore1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cboStore1.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore1.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cboStore1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore1.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cboStore1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStore1.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cboStore1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cboStore1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cboStore1.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cboStore1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cboStore1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboStore1.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStore1.Location = New System.Drawing.Point(478, 30)
        Me.cboStore1.Name = "cboStore1"
        Me.cboStore1.Size = New System.Drawing.Size(222, 23)
        Me.cboStore1.TabIndex = 12
        '
        'LinkGroupObject
        '
        Me.LinkGroupObject.AutoSize = True
        Me.LinkGroupObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkGroupObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroupObject.Location = New System.Drawing.Point(4, 59)
        Me.LinkGroupObject.Name = "LinkGroupObject"
        Me.LinkGroupObject.Size = New System.Drawing.Size(82, 13)
        Me.LinkGroupObject.TabIndex = 13
        Me.LinkGroupObject.TabStop = True
        Me.LinkGroupObject.Text = "Nhóm khách (*)"
        '
        'CboObjectGroup
        '
        Me.CboObjectGroup.AutoEdit = False
        Me.CboObjectGroup.AutoSize = False
        Me.CboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboObjectGroup.DisplayLayout.Appearance = Appearance13
        Me.CboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.CboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.CboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.CboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.CboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance20
        Me.CboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.CboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.CboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.CboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance23
        Me.CboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.CboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboObjectGroup.Location = New System.Drawing.Point(120, 56)
        Me.CboObjectGroup.Name = "CboObjectGroup"
        Me.CboObjectGroup.Size = New System.Drawing.Size(269, 22)
        Me.CboObjectGroup.TabIndex = 14
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(540, 84)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(148, 13)
        Me.LinkLabel1.TabIndex = 19
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Tải dữ liệu Chuyển kho từ HQ"
        '
        'cboModeImport
        '
        Me.cboModeImport.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboModeImport.DisplayLayout.Appearance = Appearance25
        Me.cboModeImport.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboModeImport.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboModeImport.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboModeImport.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cboModeImport.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboModeImport.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.cboModeImport.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboModeImport.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.cboModeImport.DisplayLayout.MaxColScrollRegions = 1
        Me.cboModeImport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboModeImport.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboModeImport.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.cboModeImport.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboModeImport.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.cboModeImport.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboModeImport.DisplayLayout.Override.CellAppearance = Appearance32
        Me.cboModeImport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboModeImport.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cboModeImport.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.cboModeImport.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cboModeImport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboModeImport.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.cboModeImport.DisplayLayout.Override.RowAppearance = Appearance35
        Me.cboModeImport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboModeImport.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cboModeImport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboModeImport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboModeImport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboModeImport.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboModeImport.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboModeImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModeImport.Location = New System.Drawing.Point(120, 31)
        Me.cboModeImport.Name = "cboModeImport"
        Me.cboModeImport.Size = New System.Drawing.Size(269, 23)
        Me.cboModeImport.TabIndex = 10
        '
        'LinklbModeImport
        '
        Me.LinklbModeImport.AutoSize = True
        Me.LinklbModeImport.BackColor = System.Drawing.Color.Transparent
        Me.LinklbModeImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinklbModeImport.Location = New System.Drawing.Point(4, 34)
        Me.LinklbModeImport.Name = "LinklbModeImport"
        Me.LinklbModeImport.Size = New System.Drawing.Size(113, 13)
        Me.LinklbModeImport.TabIndex = 9
        Me.LinklbModeImport.TabStop = True
        Me.LinklbModeImport.Text = "Phương thức nhập (*)"
        '
        'cboObject
        '
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance37
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(120, 80)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(412, 23)
        Me.cboObject.TabIndex = 18
        '
        'txtChar
        '
        Me.txtChar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChar.Location = New System.Drawing.Point(615, 6)
        Me.txtChar.MaxLength = 50
        Me.txtChar.Name = "txtChar"
        Me.txtChar.Size = New System.Drawing.Size(85, 22)
        Me.txtChar.TabIndex = 8
        '
        'txtInvoice
        '
        Me.txtInvoice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoice.Location = New System.Drawing.Point(478, 6)
        Me.txtInvoice.MaxLength = 50
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(66, 22)
        Me.txtInvoice.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(422, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Số HĐ"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkEmployee
        '
        Me.LinkEmployee.AutoSize = True
        Me.LinkEmployee.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmployee.Location = New System.Drawing.Point(401, 58)
        Me.LinkEmployee.Name = "LinkEmployee"
        Me.LinkEmployee.Size = New System.Drawing.Size(72, 13)
        Me.LinkEmployee.TabIndex = 15
        Me.LinkEmployee.TabStop = True
        Me.LinkEmployee.Text = "Nhân viên (*)"
        Me.LinkEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkObject.Location = New System.Drawing.Point(4, 83)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(72, 13)
        Me.LinkObject.TabIndex = 17
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Đối tượng (*)"
        '
        'txtNumID
        '
        Appearance49.BackColor = System.Drawing.Color.White
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = Appearance49
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(120, 7)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(53, 22)
        Me.txtNumID.TabIndex = 1
        '
        'cboEmployee
        '
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance50
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance51
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance52
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance53.BackColor2 = System.Drawing.SystemColors.Control
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance53
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance55
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance56
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance57
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance58.BackColor = System.Drawing.SystemColors.Control
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance58
        Appearance59.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance59
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance60
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance61
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(478, 55)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(222, 23)
        Me.cboEmployee.TabIndex = 16
        '
        'txtDateID
        '
        Appearance62.BackColor = System.Drawing.Color.LemonChiffon
        Appearance62.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = Appearance62
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(176, 7)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(74, 22)
        Me.txtDateID.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 12)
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
        Me.Label4.Location = New System.Drawing.Point(259, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(556, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Chứng từ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtImportDate
        '
        Me.dtImportDate.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtImportDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtImportDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtImportDate.Location = New System.Drawing.Point(301, 7)
        Me.dtImportDate.Name = "dtImportDate"
        Me.dtImportDate.Size = New System.Drawing.Size(114, 21)
        Me.dtImportDate.TabIndex = 4
        '
        'txtAddress
        '
        Appearance63.BackColor = System.Drawing.Color.White
        Me.txtAddress.Appearance = Appearance63
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(120, 105)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(412, 22)
        Me.txtAddress.TabIndex = 23
        Me.txtAddress.TabStop = False
        '
        'txtPhone
        '
        Appearance64.BackColor = System.Drawing.Color.White
        Me.txtPhone.Appearance = Appearance64
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(534, 105)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(166, 22)
        Me.txtPhone.TabIndex = 24
        Me.txtPhone.TabStop = False
        '
        'lblDC_SDT
        '
        Me.lblDC_SDT.AutoSize = True
        Me.lblDC_SDT.BackColor = System.Drawing.Color.Transparent
        Me.lblDC_SDT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDC_SDT.Location = New System.Drawing.Point(4, 108)
        Me.lblDC_SDT.Name = "lblDC_SDT"
        Me.lblDC_SDT.Size = New System.Drawing.Size(57, 13)
        Me.lblDC_SDT.TabIndex = 22
        Me.lblDC_SDT.Text = "Địa chỉ-ĐT"
        Me.lblDC_SDT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(708, 132)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(708, 132)
        Me.txtNote.TabIndex = 9
        Me.txtNote.Text = ""
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(708, 132)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtEditor)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.txtDateEdit)
        Me.Panel5.Controls.Add(Me.txtCreator)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.txtDateCreate)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(708, 132)
        Me.Panel5.TabIndex = 9
        '
        'txtEditor
        '
        Appearance65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance65
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Location = New System.Drawing.Point(430, 25)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(40, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Người tạo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateEdit
        '
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance66
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(430, 50)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'txtCreator
        '
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance67
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Location = New System.Drawing.Point(128, 25)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(342, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Ngày hiệu chỉnh"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(342, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Người hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateCreate
        '
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance68
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Location = New System.Drawing.Point(128, 50)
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
        Me.Label10.Location = New System.Drawing.Point(40, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày tạo"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIDSort
        '
        Me.txtIDSort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDSort.Location = New System.Drawing.Point(245, 6)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.Size = New System.Drawing.Size(26, 22)
        Me.txtIDSort.TabIndex = 20
        Me.txtIDSort.Visible = False
        '
        'txtSID
        '
        Me.txtSID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSID.Location = New System.Drawing.Point(213, 16)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(26, 22)
        Me.txtSID.TabIndex = 21
        Me.txtSID.Visible = False
        '
        'txtQuantity
        '
        Appearance69.BorderColor = System.Drawing.Color.Red
        Appearance69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance69.TextHAlignAsString = "Right"
        Appearance69.TextVAlignAsString = "Middle"
        Me.txtQuantity.Appearance = Appearance69
        Me.txtQuantity.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.txtQuantity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQuantity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(0, 0)
        Me.txtQuantity.MaxLength = 50
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(44, 24)
        Me.txtQuantity.TabIndex = 3
        Me.txtQuantity.Text = "1"
        '
        'lblTitle
        '
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance70.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance70.FontData.BoldAsString = "True"
        Appearance70.FontData.SizeInPoints = 14.0!
        Appearance70.Image = My.Resources.Resources.document_add
        Appearance70.TextHAlignAsString = "Left"
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance70
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(634, 46)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "PHIẾU NHẬP KHÁC"
        '
        'UltraLabel2
        '
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.FontData.SizeInPoints = 10.0!
        Appearance71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance71.TextHAlignAsString = "Right"
        Appearance71.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance71
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2.Location = New System.Drawing.Point(634, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(300, 46)
        Me.UltraLabel2.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(934, 46)
        Me.Panel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(934, 27)
        Me.Panel2.TabIndex = 5
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 1)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbmanager
        '
        'tbmanager
        '
        Me.tbmanager.DesignerFlags = 1
        Me.tbmanager.DockWithinContainer = Me.Panel2
        Me.tbmanager.LockToolbars = True
        Me.tbmanager.ShowFullMenusDelay = 500
        Me.tbmanager.ShowQuickCustomizeButton = False
        Me.tbmanager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.tbmanager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbmanager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.Image = My.Resources.Resources.edit2
        Appearance72.TextHAlignAsString = "Left"
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance72
        ButtonTool11.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool11.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool11.SharedProps.Visible = False
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.Image = My.Resources.Resources.disk_blue
        Appearance73.TextHAlignAsString = "Left"
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance73
        ButtonTool12.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool12.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F4
        Appearance74.FontData.BoldAsString = "True"
        Appearance74.Image = My.Resources.Resources.disk_yellow
        Appearance74.TextHAlignAsString = "Left"
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance74
        ButtonTool13.SharedProps.Caption = "Lưu (F2)"
        ButtonTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool13.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F2
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.Image = My.Resources.Resources.cancl_32
        Appearance75.TextHAlignAsString = "Left"
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance75
        ButtonTool14.SharedProps.Caption = "Thoát (ESC)"
        ButtonTool14.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance76.Image = My.Resources.Resources.navigate_beginning
        ButtonTool15.SharedProps.AppearancesSmall.Appearance = Appearance76
        ButtonTool15.SharedProps.Visible = False
        Appearance77.Image = My.Resources.Resources.navigate_left
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance77
        ButtonTool16.SharedProps.Visible = False
        Appearance78.Image = My.Resources.Resources.navigate_right
        ButtonTool17.SharedProps.AppearancesSmall.Appearance = Appearance78
        ButtonTool17.SharedProps.Visible = False
        Appearance79.Image = My.Resources.Resources.navigate_end
        ButtonTool18.SharedProps.AppearancesSmall.Appearance = Appearance79
        ButtonTool18.SharedProps.Visible = False
        Appearance80.FontData.BoldAsString = "True"
        Appearance80.Image = My.Resources.Resources.printer
        Appearance80.TextHAlignAsString = "Left"
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance80
        ButtonTool19.SharedProps.Caption = "In ấn (Ctrl+P)"
        ButtonTool19.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool19.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Appearance81.FontData.BoldAsString = "True"
        Appearance81.Image = My.Resources.Resources.Excel2002
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance81
        ButtonTool20.SharedProps.Caption = "Nhập từ Excel"
        ButtonTool20.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbmanager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(934, 26)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 1)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbmanager
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(934, 26)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbmanager
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 27)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(934, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbmanager
        '
        'GroupBottom
        '
        Me.GroupBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.GroupBottom.Controls.Add(Me.Ch2)
        Me.GroupBottom.Controls.Add(Me.LabelCount)
        Me.GroupBottom.Controls.Add(Me.LabelBottom)
        Me.GroupBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOnBorder
        Me.GroupBottom.Location = New System.Drawing.Point(0, 624)
        Me.GroupBottom.Name = "GroupBottom"
        Me.GroupBottom.Size = New System.Drawing.Size(934, 36)
        Me.GroupBottom.TabIndex = 12
        Me.GroupBottom.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Ch2
        '
        Me.Ch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ch2.AutoSize = True
        Me.Ch2.Location = New System.Drawing.Point(720, 16)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(107, 17)
        Me.Ch2.TabIndex = 53
        Me.Ch2.Text = "Tìm mã và tên"
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'LabelCount
        '
        Appearance82.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelCount.Appearance = Appearance82
        Me.LabelCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCount.Location = New System.Drawing.Point(8, 6)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(200, 19)
        Me.LabelCount.TabIndex = 0
        Me.LabelCount.Text = "Tổng số đơn vị hàng: 0"
        Me.LabelCount.Visible = False
        '
        'LabelBottom
        '
        Appearance83.BackColor = System.Drawing.Color.Transparent
        Appearance83.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.FontData.SizeInPoints = 8.0!
        Appearance83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance83.TextHAlignAsString = "Right"
        Appearance83.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance83
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(1, 0)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(932, 36)
        Me.LabelBottom.TabIndex = 44
        Me.LabelBottom.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.GridProduct)
        Me.Panel4.Controls.Add(Me.Panel15)
        Me.Panel4.Controls.Add(Me.cboGroup)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.cboStore)
        Me.Panel4.Controls.Add(Me.lbStore)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(720, 73)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(214, 551)
        Me.Panel4.TabIndex = 16
        '
        'GridProduct
        '
        Appearance84.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance84
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance85.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance85
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance86
        Appearance87.BackColor = System.Drawing.Color.RoyalBlue
        Appearance87.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance87
        Me.GridProduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance88
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance89.FontData.BoldAsString = "True"
        Appearance89.FontData.SizeInPoints = 14.0!
        Me.GridProduct.DisplayLayout.Override.FilterCellAppearance = Appearance89
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance90
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance91.FontData.BoldAsString = "True"
        Appearance91.TextHAlignAsString = "Left"
        Appearance91.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance92.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance93.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance93
        Me.GridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance94.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance94.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance94
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Location = New System.Drawing.Point(0, 108)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(214, 443)
        Me.GridProduct.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.GridProduct, "Click phải xem chi tiết / thêm hàng hóa")
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.txtFind2)
        Me.Panel15.Controls.Add(Me.txtFind1)
        Me.Panel15.Controls.Add(Me.Label7)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 81)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(214, 27)
        Me.Panel15.TabIndex = 20
        '
        'txtFind2
        '
        Me.txtFind2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFind2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind2.Location = New System.Drawing.Point(143, 0)
        Me.txtFind2.MaxLength = 50
        Me.txtFind2.Name = "txtFind2"
        Me.txtFind2.Size = New System.Drawing.Size(71, 25)
        Me.txtFind2.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txtFind2, "Tim kiem nhanh")
        Me.txtFind2.Visible = False
        '
        'txtFind1
        '
        Me.txtFind1.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtFind1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind1.Location = New System.Drawing.Point(40, 0)
        Me.txtFind1.MaxLength = 50
        Me.txtFind1.Name = "txtFind1"
        Me.txtFind1.Size = New System.Drawing.Size(103, 25)
        Me.txtFind1.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtFind1, "Tim kiem nhanh")
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 27)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "CtrF"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroup
        '
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance95
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance96.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance96.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance96.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance96
        Appearance97.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance97
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance98.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance98.BackColor2 = System.Drawing.SystemColors.Control
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance98
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Appearance99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance99
        Appearance100.BackColor = System.Drawing.SystemColors.Highlight
        Appearance100.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance100
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance101
        Appearance102.BorderColor = System.Drawing.Color.Silver
        Appearance102.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance102
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance103.BackColor = System.Drawing.SystemColors.Control
        Appearance103.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance103.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance103.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance103
        Appearance104.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance104
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance105.BackColor = System.Drawing.SystemColors.Window
        Appearance105.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance105
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance106.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance106
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboGroup.Location = New System.Drawing.Point(0, 58)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(214, 23)
        Me.cboGroup.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(214, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Nhóm hàng"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStore
        '
        Me.cboStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore.DisplayLayout.Appearance = Appearance107
        Me.cboStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.ColHeadersVisible = False
        Me.cboStore.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance108.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance108.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.GroupByBox.Appearance = Appearance108
        Appearance109.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance109
        Me.cboStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance110.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance110.BackColor2 = System.Drawing.SystemColors.Control
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance110.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance110
        Me.cboStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance111.BackColor = System.Drawing.SystemColors.Window
        Appearance111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore.DisplayLayout.Override.ActiveCellAppearance = Appearance111
        Appearance112.BackColor = System.Drawing.SystemColors.Highlight
        Appearance112.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore.DisplayLayout.Override.ActiveRowAppearance = Appearance112
        Me.cboStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance113.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.CardAreaAppearance = Appearance113
        Appearance114.BorderColor = System.Drawing.Color.Silver
        Appearance114.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore.DisplayLayout.Override.CellAppearance = Appearance114
        Me.cboStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStore.DisplayLayout.Override.CellPadding = 0
        Appearance115.BackColor = System.Drawing.SystemColors.Control
        Appearance115.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance115.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance115.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.GroupByRowAppearance = Appearance115
        Appearance116.TextHAlignAsString = "Left"
        Me.cboStore.DisplayLayout.Override.HeaderAppearance = Appearance116
        Me.cboStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Appearance117.BorderColor = System.Drawing.Color.Silver
        Me.cboStore.DisplayLayout.Override.RowAppearance = Appearance117
        Me.cboStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance118.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance118
        Me.cboStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboStore.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStore.Location = New System.Drawing.Point(0, 20)
        Me.cboStore.Name = "cboStore"
        Me.cboStore.Size = New System.Drawing.Size(214, 23)
        Me.cboStore.TabIndex = 0
        '
        'lbStore
        '
        Me.lbStore.BackColor = System.Drawing.Color.Transparent
        Me.lbStore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbStore.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbStore.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStore.ForeColor = System.Drawing.Color.Blue
        Me.lbStore.Location = New System.Drawing.Point(0, 0)
        Me.lbStore.Name = "lbStore"
        Me.lbStore.Size = New System.Drawing.Size(214, 20)
        Me.lbStore.TabIndex = 1
        Me.lbStore.Text = "Kho hàng"
        Me.lbStore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.Panel4
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(712, 73)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 15
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.chkNoFilterProduct)
        Me.Panel3.Controls.Add(Me.grbProductDetail)
        Me.Panel3.Controls.Add(Me.PanelSearch)
        Me.Panel3.Controls.Add(Me.UltraTabControl2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 73)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(712, 551)
        Me.Panel3.TabIndex = 14
        '
        'chkNoFilterProduct
        '
        Appearance119.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Appearance = Appearance119
        Me.chkNoFilterProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Location = New System.Drawing.Point(554, 1)
        Me.chkNoFilterProduct.Name = "chkNoFilterProduct"
        Me.chkNoFilterProduct.Size = New System.Drawing.Size(155, 19)
        Me.chkNoFilterProduct.TabIndex = 33
        Me.chkNoFilterProduct.Text = "Không dùng DS hàng hóa"
        '
        'grbProductDetail
        '
        Me.grbProductDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance120.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProductDetail.ContentAreaAppearance = Appearance120
        Me.grbProductDetail.ContentPadding.Bottom = 3
        Me.grbProductDetail.ContentPadding.Top = 3
        Me.grbProductDetail.Controls.Add(Me.gridStore)
        Me.grbProductDetail.Controls.Add(Me.GridUnit)
        Me.grbProductDetail.Controls.Add(Me.grid)
        Me.grbProductDetail.Controls.Add(Me.Panel13)
        Me.grbProductDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProductDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbProductDetail.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.grbProductDetail.Location = New System.Drawing.Point(0, 213)
        Me.grbProductDetail.Name = "grbProductDetail"
        Me.grbProductDetail.Size = New System.Drawing.Size(712, 338)
        Me.grbProductDetail.TabIndex = 32
        Me.grbProductDetail.Text = "Danh sách hàng nhập"
        '
        'gridStore
        '
        Appearance121.BackColor = System.Drawing.Color.White
        Appearance121.ForeColor = System.Drawing.Color.Navy
        Me.gridStore.DisplayLayout.Appearance = Appearance121
        Me.gridStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.gridStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.gridStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance122.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance122.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance122.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gridStore.DisplayLayout.Override.HeaderAppearance = Appearance122
        Me.gridStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridStore.Location = New System.Drawing.Point(273, 146)
        Me.gridStore.Name = "gridStore"
        Me.gridStore.Size = New System.Drawing.Size(167, 47)
        Me.gridStore.TabIndex = 5
        Me.gridStore.Text = "UltraDropDown1"
        Me.gridStore.Visible = False
        '
        'GridUnit
        '
        Appearance123.BackColor = System.Drawing.Color.White
        Appearance123.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance123
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance124.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance124.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance124
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(41, 40)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(167, 47)
        Me.GridUnit.TabIndex = 4
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'grid
        '
        Appearance125.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance125
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand9.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand9.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance126.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand9.Override.RowAppearance = Appearance126
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance127
        Appearance128.BackColor = System.Drawing.Color.RoyalBlue
        Appearance128.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance128.FontData.BoldAsString = "True"
        Appearance128.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance128
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance129.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance129
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance130.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance130
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance131.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance131
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance132.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance132.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance132.FontData.BoldAsString = "True"
        Appearance132.TextHAlignAsString = "Left"
        Appearance132.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance132
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance133.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance133
        Appearance134.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance134.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance134
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance135.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance135.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance135.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance135.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance135
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(1, 20)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(710, 261)
        Me.grid.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.grid, "Danh sách hàng nhập")
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.Label6)
        Me.Panel13.Controls.Add(Me.LabelCurEndTotal)
        Me.Panel13.Controls.Add(Me.Label12)
        Me.Panel13.Controls.Add(Me.txtEndTotal)
        Me.Panel13.Controls.Add(Me.txtIDSort)
        Me.Panel13.Controls.Add(Me.txtSID)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel13.Location = New System.Drawing.Point(1, 281)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(710, 53)
        Me.Panel13.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(275, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 26
        '
        'LabelCurEndTotal
        '
        Me.LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurEndTotal.AutoSize = True
        Me.LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurEndTotal.Location = New System.Drawing.Point(669, 19)
        Me.LabelCurEndTotal.Name = "LabelCurEndTotal"
        Me.LabelCurEndTotal.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurEndTotal.TabIndex = 25
        Me.LabelCurEndTotal.Text = "VND"
        Me.LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(411, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Tổng cộng"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEndTotal
        '
        Me.txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance136.BackColor = System.Drawing.Color.Red
        Appearance136.ForeColor = System.Drawing.Color.Yellow
        Appearance136.TextHAlignAsString = "Right"
        Appearance136.TextVAlignAsString = "Middle"
        Me.txtEndTotal.Appearance = Appearance136
        Me.txtEndTotal.BackColor = System.Drawing.Color.Red
        Me.txtEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTotal.Location = New System.Drawing.Point(486, 16)
        Me.txtEndTotal.MaxLength = 50
        Me.txtEndTotal.Name = "txtEndTotal"
        Me.txtEndTotal.ReadOnly = True
        Me.txtEndTotal.Size = New System.Drawing.Size(180, 25)
        Me.txtEndTotal.TabIndex = 24
        Me.txtEndTotal.TabStop = False
        Me.txtEndTotal.Text = "0"
        '
        'PanelSearch
        '
        Me.PanelSearch.BackColor = System.Drawing.Color.Transparent
        Me.PanelSearch.Controls.Add(Me.txtBarcode)
        Me.PanelSearch.Controls.Add(Me.Panel10)
        Me.PanelSearch.Controls.Add(Me.Panel7)
        Me.PanelSearch.Controls.Add(Me.Panel9)
        Me.PanelSearch.Controls.Add(Me.Panel11)
        Me.PanelSearch.Controls.Add(Me.Panel12)
        Me.PanelSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSearch.Location = New System.Drawing.Point(0, 155)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.PanelSearch.Size = New System.Drawing.Size(712, 58)
        Me.PanelSearch.TabIndex = 1
        '
        'txtBarcode
        '
        Me.txtBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 23.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(93, 5)
        Me.txtBarcode.MaxLength = 50
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBarcode.Size = New System.Drawing.Size(409, 49)
        Me.txtBarcode.TabIndex = 1
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(502, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(5, 48)
        Me.Panel10.TabIndex = 4
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txtPrice)
        Me.Panel7.Controls.Add(Me.Panel6)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(507, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(155, 48)
        Me.Panel7.TabIndex = 1
        '
        'txtPrice
        '
        Appearance137.BorderColor = System.Drawing.Color.Red
        Appearance137.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance137.TextHAlignAsString = "Right"
        Appearance137.TextVAlignAsString = "Middle"
        Me.txtPrice.Appearance = Appearance137
        Me.txtPrice.AutoSize = False
        Me.txtPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPrice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.Location = New System.Drawing.Point(0, 27)
        Me.txtPrice.MaxLength = 50
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(155, 21)
        Me.txtPrice.TabIndex = 4
        Me.txtPrice.Text = "0"
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 24)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(155, 3)
        Me.Panel6.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txtQuantity)
        Me.Panel8.Controls.Add(Me.Panel14)
        Me.Panel8.Controls.Add(Me.lblton)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(155, 24)
        Me.Panel8.TabIndex = 2
        '
        'Panel14
        '
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel14.Location = New System.Drawing.Point(44, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(3, 24)
        Me.Panel14.TabIndex = 7
        '
        'lblton
        '
        Appearance138.BackColor = System.Drawing.Color.LemonChiffon
        Appearance138.BorderColor = System.Drawing.Color.LightSlateGray
        Appearance138.ForeColor = System.Drawing.Color.Red
        Appearance138.TextHAlignAsString = "Right"
        Appearance138.TextVAlignAsString = "Middle"
        Me.lblton.Appearance = Appearance138
        Me.lblton.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblton.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblton.Location = New System.Drawing.Point(47, 0)
        Me.lblton.Name = "lblton"
        Me.lblton.Size = New System.Drawing.Size(108, 24)
        Me.lblton.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(662, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(5, 48)
        Me.Panel9.TabIndex = 3
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.btnAdd)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(667, 5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(45, 48)
        Me.Panel11.TabIndex = 27
        '
        'btnAdd
        '
        Appearance139.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance139.BackColor2 = System.Drawing.Color.White
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance139.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance139.FontData.BoldAsString = "True"
        Appearance139.Image = My.Resources.Resources.down
        Appearance139.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance139.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance139
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance140.BackColor = System.Drawing.Color.Yellow
        Appearance140.BackColor2 = System.Drawing.Color.White
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnAdd.HotTrackAppearance = Appearance140
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAdd.Location = New System.Drawing.Point(0, 0)
        Me.btnAdd.Name = "btnAdd"
        Appearance141.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance141.BackColor2 = System.Drawing.Color.White
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAdd.PressedAppearance = Appearance141
        Me.btnAdd.Size = New System.Drawing.Size(45, 48)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.lbProduct)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(0, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(93, 48)
        Me.Panel12.TabIndex = 0
        '
        'lbProduct
        '
        Me.lbProduct.BackColor = System.Drawing.Color.Transparent
        Me.lbProduct.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProduct.Location = New System.Drawing.Point(3, 1)
        Me.lbProduct.Name = "lbProduct"
        Me.lbProduct.Size = New System.Drawing.Size(87, 45)
        Me.lbProduct.TabIndex = 12
        Me.lbProduct.Text = "Mã hàng (F9)"
        Me.lbProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraTabControl2
        '
        Appearance142.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance142
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(712, 155)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005WinForm
        Me.UltraTabControl2.TabIndex = 6
        UltraTab1.Key = "001"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Đơn hàng"
        UltraTab2.Key = "003"
        UltraTab2.TabPage = Me.UltraTabPageControl7
        UltraTab2.Text = "Ghi chú"
        UltraTab3.Key = "004"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "Theo dõi"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(708, 132)
        '
        'ctMenuProduct
        '
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_ViewImage, Me.T_AddImage})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(138, 70)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.Size = New System.Drawing.Size(137, 22)
        Me.T_View.Text = "Xem chi tiết"
        '
        'T_ViewImage
        '
        Me.T_ViewImage.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewImage.Image = My.Resources.Resources.CapNhapGiaHH
        Me.T_ViewImage.Name = "T_ViewImage"
        Me.T_ViewImage.Size = New System.Drawing.Size(137, 22)
        Me.T_ViewImage.Text = "Xem hình"
        '
        'T_AddImage
        '
        Me.T_AddImage.ForeColor = System.Drawing.Color.Navy
        Me.T_AddImage.Image = My.Resources.Resources.add
        Me.T_AddImage.Name = "T_AddImage"
        Me.T_AddImage.Size = New System.Drawing.Size(137, 22)
        Me.T_AddImage.Text = "Thêm hình"
        '
        'FrmNewOtherImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(934, 660)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.CollapsibleSplitter1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBottom)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FrmNewOtherImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.Net"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboStore1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModeImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbmanager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBottom.ResumeLayout(False)
        Me.GroupBottom.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProductDetail.ResumeLayout(False)
        CType(Me.gridStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSearch.ResumeLayout(False)
        Me.PanelSearch.PerformLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.ctMenuProduct.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
