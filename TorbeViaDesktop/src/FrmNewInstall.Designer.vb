Partial Class FrmNewInstall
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("In_an")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("btnCreateFrom")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnQuote")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseOrder")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnQuote")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseOrder")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("In_an")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblOption")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboCurrentLayout")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboStoreMaterial = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboStore = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.dt_DayMonth = New System.Windows.Forms.DateTimePicker
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMemo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LinkEmployee = New System.Windows.Forms.LinkLabel
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelCurTotalDiscount = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.RProduct = New System.Windows.Forms.RadioButton
        Me.RNumber = New System.Windows.Forms.RadioButton
        Me.btnCopy2 = New Infragistics.Win.Misc.UltraButton
        Me.txtDeliverableAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPayableAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnCopy1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelSearch = New System.Windows.Forms.Panel
        Me.GridStoreMetarial = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.GridStore = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.LinkPro = New System.Windows.Forms.LinkLabel
        Me.btnAddMaterial = New Infragistics.Win.Misc.UltraButton
        Me.txtQty = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.cboEndPro = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupDetail = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBottom1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkAutoIPrice = New System.Windows.Forms.CheckBox
        Me.btnCalPrice = New Infragistics.Win.Misc.UltraButton
        Me.btnCalMaterial = New Infragistics.Win.Misc.UltraButton
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ctMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboStoreMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.txtDeliverableAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayableAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PanelSearch.SuspendLayout()
        CType(Me.GridStoreMetarial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEndPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDetail.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom1.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuProduct.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.cboStoreMaterial)
        Me.UltraTabPageControl5.Controls.Add(Me.cboStore)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.dt_DayMonth)
        Me.UltraTabPageControl5.Controls.Add(Me.txtSID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtIDSort)
        Me.UltraTabPageControl5.Controls.Add(Me.Label17)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMemo)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.Label2)
        Me.UltraTabPageControl5.Controls.Add(Me.Label1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(820, 111)
        '
        'cboStoreMaterial
        '
        Me.cboStoreMaterial.AutoSize = False
        Me.cboStoreMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStoreMaterial.DisplayLayout.Appearance = Appearance1
        Me.cboStoreMaterial.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboStoreMaterial.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboStoreMaterial.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStoreMaterial.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStoreMaterial.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStoreMaterial.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cboStoreMaterial.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStoreMaterial.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cboStoreMaterial.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStoreMaterial.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStoreMaterial.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStoreMaterial.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cboStoreMaterial.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStoreMaterial.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cboStoreMaterial.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStoreMaterial.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cboStoreMaterial.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStoreMaterial.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStoreMaterial.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cboStoreMaterial.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cboStoreMaterial.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStoreMaterial.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cboStoreMaterial.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cboStoreMaterial.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStoreMaterial.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cboStoreMaterial.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStoreMaterial.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStoreMaterial.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStoreMaterial.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboStoreMaterial.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStoreMaterial.Location = New System.Drawing.Point(610, 28)
        Me.cboStoreMaterial.Name = "cboStoreMaterial"
        Me.cboStoreMaterial.Size = New System.Drawing.Size(203, 22)
        Me.cboStoreMaterial.TabIndex = 5
        '
        'cboStore
        '
        Me.cboStore.AutoSize = False
        Me.cboStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore.DisplayLayout.Appearance = Appearance13
        Me.cboStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboStore.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cboStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.cboStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.cboStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore.DisplayLayout.Override.CellAppearance = Appearance20
        Me.cboStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStore.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.cboStore.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cboStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.cboStore.DisplayLayout.Override.RowAppearance = Appearance23
        Me.cboStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.cboStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStore.Location = New System.Drawing.Point(610, 3)
        Me.cboStore.Name = "cboStore"
        Me.cboStore.Size = New System.Drawing.Size(203, 22)
        Me.cboStore.TabIndex = 4
        '
        'txtDateID
        '
        Appearance25.BackColor = System.Drawing.Color.LemonChiffon
        Appearance25.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = Appearance25
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(161, 3)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(121, 22)
        Me.txtDateID.TabIndex = 1
        '
        'dt_DayMonth
        '
        Me.dt_DayMonth.CustomFormat = "dd/MM/yyyy"
        Me.dt_DayMonth.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_DayMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_DayMonth.Location = New System.Drawing.Point(336, 3)
        Me.dt_DayMonth.Name = "dt_DayMonth"
        Me.dt_DayMonth.Size = New System.Drawing.Size(134, 22)
        Me.dt_DayMonth.TabIndex = 2
        '
        'txtSID
        '
        Me.txtSID.Location = New System.Drawing.Point(26, 69)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(12, 22)
        Me.txtSID.TabIndex = 20
        Me.txtSID.Visible = False
        '
        'txtIDSort
        '
        Me.txtIDSort.Location = New System.Drawing.Point(5, 69)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(19, 22)
        Me.txtIDSort.TabIndex = 21
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 53)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Diễn giải"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.Location = New System.Drawing.Point(89, 53)
        Me.txtMemo.MaxLength = 50
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(724, 55)
        Me.txtMemo.TabIndex = 6
        Me.txtMemo.TabStop = False
        '
        'LinkEmployee
        '
        Me.LinkEmployee.AutoSize = True
        Me.LinkEmployee.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmployee.Location = New System.Drawing.Point(3, 30)
        Me.LinkEmployee.Name = "LinkEmployee"
        Me.LinkEmployee.Size = New System.Drawing.Size(72, 13)
        Me.LinkEmployee.TabIndex = 17
        Me.LinkEmployee.TabStop = True
        Me.LinkEmployee.Text = "Nhân viên (*)"
        Me.LinkEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumID
        '
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = Appearance26
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(90, 3)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(68, 22)
        Me.txtNumID.TabIndex = 0
        '
        'cboEmployee
        '
        Me.cboEmployee.AutoEdit = False
        Me.cboEmployee.AutoSize = False
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance27
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance28
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance29
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance30.BackColor2 = System.Drawing.SystemColors.Control
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance30
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance34
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Appearance36.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance37
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance38
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(89, 28)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(381, 22)
        Me.cboEmployee.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 6)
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
        Me.Label4.Location = New System.Drawing.Point(287, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày (*)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(477, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Kho nhập thành phẩm"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(477, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Kho xuất nguyên liệu"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(820, 111)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtDateCreate)
        Me.Panel5.Controls.Add(Me.txtDateEdit)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.txtCreator)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.txtEditor)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(820, 111)
        Me.Panel5.TabIndex = 8
        '
        'txtDateCreate
        '
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance39
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Location = New System.Drawing.Point(111, 41)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(216, 22)
        Me.txtDateCreate.TabIndex = 3
        '
        'txtDateEdit
        '
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance40
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(448, 41)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(243, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(46, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Người tạo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(356, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Ngày hiệu chỉnh"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreator
        '
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance41
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Location = New System.Drawing.Point(111, 17)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(216, 22)
        Me.txtCreator.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(356, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Người hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(46, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày tạo"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance42
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Location = New System.Drawing.Point(448, 17)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(243, 22)
        Me.txtEditor.TabIndex = 5
        '
        'txtTotal
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.ForeColor = System.Drawing.Color.DarkRed
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.txtTotal.Appearance = Appearance43
        Me.txtTotal.BackColor = System.Drawing.Color.White
        Me.txtTotal.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(619, 0)
        Me.txtTotal.MaxLength = 50
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(180, 22)
        Me.txtTotal.TabIndex = 5
        Me.txtTotal.TabStop = False
        Me.txtTotal.Text = "0"
        '
        'LabelCurTotalDiscount
        '
        Me.LabelCurTotalDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTotalDiscount.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelCurTotalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTotalDiscount.Location = New System.Drawing.Point(799, 0)
        Me.LabelCurTotalDiscount.Name = "LabelCurTotalDiscount"
        Me.LabelCurTotalDiscount.Size = New System.Drawing.Size(27, 23)
        Me.LabelCurTotalDiscount.TabIndex = 6
        Me.LabelCurTotalDiscount.Text = "VND"
        Me.LabelCurTotalDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkRed
        Me.Label18.Location = New System.Drawing.Point(533, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 23)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Tổng chi phí"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(666, 206)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.RProduct)
        Me.UltraTabPageControl6.Controls.Add(Me.RNumber)
        Me.UltraTabPageControl6.Controls.Add(Me.btnCopy2)
        Me.UltraTabPageControl6.Controls.Add(Me.txtDeliverableAddress)
        Me.UltraTabPageControl6.Controls.Add(Me.Label14)
        Me.UltraTabPageControl6.Controls.Add(Me.txtPayableAddress)
        Me.UltraTabPageControl6.Controls.Add(Me.Label13)
        Me.UltraTabPageControl6.Controls.Add(Me.btnCopy1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(666, 142)
        '
        'RProduct
        '
        Me.RProduct.AutoSize = True
        Me.RProduct.BackColor = System.Drawing.Color.Transparent
        Me.RProduct.Checked = True
        Me.RProduct.Location = New System.Drawing.Point(518, 34)
        Me.RProduct.Name = "RProduct"
        Me.RProduct.Size = New System.Drawing.Size(127, 17)
        Me.RProduct.TabIndex = 0
        Me.RProduct.TabStop = True
        Me.RProduct.Text = "Chiết khấu theo hàng"
        Me.RProduct.UseVisualStyleBackColor = False
        Me.RProduct.Visible = False
        '
        'RNumber
        '
        Me.RNumber.AutoSize = True
        Me.RNumber.BackColor = System.Drawing.Color.Transparent
        Me.RNumber.Location = New System.Drawing.Point(518, 10)
        Me.RNumber.Name = "RNumber"
        Me.RNumber.Size = New System.Drawing.Size(129, 17)
        Me.RNumber.TabIndex = 1
        Me.RNumber.Text = "Chiết khấu theo phiếu"
        Me.RNumber.UseVisualStyleBackColor = False
        Me.RNumber.Visible = False
        '
        'btnCopy2
        '
        Appearance44.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance44.BackColor2 = System.Drawing.Color.White
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance44.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance44.Image = My.Resources.Resources.cargo31
        Appearance44.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance44.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCopy2.Appearance = Appearance44
        Me.btnCopy2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance45.BackColor = System.Drawing.Color.Yellow
        Appearance45.BackColor2 = System.Drawing.Color.White
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnCopy2.HotTrackAppearance = Appearance45
        Me.btnCopy2.Location = New System.Drawing.Point(445, 52)
        Me.btnCopy2.Name = "btnCopy2"
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCopy2.PressedAppearance = Appearance46
        Me.btnCopy2.Size = New System.Drawing.Size(25, 23)
        Me.btnCopy2.TabIndex = 54
        Me.btnCopy2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopy2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtDeliverableAddress
        '
        Me.txtDeliverableAddress.Location = New System.Drawing.Point(89, 7)
        Me.txtDeliverableAddress.MaxLength = 50
        Me.txtDeliverableAddress.Multiline = True
        Me.txtDeliverableAddress.Name = "txtDeliverableAddress"
        Me.txtDeliverableAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDeliverableAddress.Size = New System.Drawing.Size(350, 39)
        Me.txtDeliverableAddress.TabIndex = 47
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(5, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 13)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "ĐC thanh toán"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayableAddress
        '
        Me.txtPayableAddress.Location = New System.Drawing.Point(89, 52)
        Me.txtPayableAddress.MaxLength = 50
        Me.txtPayableAddress.Multiline = True
        Me.txtPayableAddress.Name = "txtPayableAddress"
        Me.txtPayableAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPayableAddress.Size = New System.Drawing.Size(350, 39)
        Me.txtPayableAddress.TabIndex = 48
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(5, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "ĐC giao hàng"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCopy1
        '
        Appearance47.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance47.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance47.Image = My.Resources.Resources.cargo31
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance47.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCopy1.Appearance = Appearance47
        Me.btnCopy1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance48.BackColor = System.Drawing.Color.Yellow
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnCopy1.HotTrackAppearance = Appearance48
        Me.btnCopy1.Location = New System.Drawing.Point(445, 7)
        Me.btnCopy1.Name = "btnCopy1"
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.White
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCopy1.PressedAppearance = Appearance49
        Me.btnCopy1.Size = New System.Drawing.Size(25, 23)
        Me.btnCopy1.TabIndex = 49
        Me.btnCopy1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopy1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(673, 159)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PanelSearch)
        Me.Panel1.Controls.Add(Me.GroupDetail)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(826, 626)
        Me.Panel1.TabIndex = 1
        '
        'PanelSearch
        '
        Me.PanelSearch.BackColor = System.Drawing.Color.Transparent
        Me.PanelSearch.Controls.Add(Me.GridStoreMetarial)
        Me.PanelSearch.Controls.Add(Me.GridStore)
        Me.PanelSearch.Controls.Add(Me.LinkPro)
        Me.PanelSearch.Controls.Add(Me.btnAddMaterial)
        Me.PanelSearch.Controls.Add(Me.txtQty)
        Me.PanelSearch.Controls.Add(Me.btnAdd)
        Me.PanelSearch.Controls.Add(Me.cboEndPro)
        Me.PanelSearch.Controls.Add(Me.GridUnit)
        Me.PanelSearch.Controls.Add(Me.Grid)
        Me.PanelSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSearch.Location = New System.Drawing.Point(0, 164)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Padding = New System.Windows.Forms.Padding(10, 40, 10, 10)
        Me.PanelSearch.Size = New System.Drawing.Size(826, 439)
        Me.PanelSearch.TabIndex = 0
        '
        'GridStoreMetarial
        '
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.ForeColor = System.Drawing.Color.Navy
        Me.GridStoreMetarial.DisplayLayout.Appearance = Appearance50
        Me.GridStoreMetarial.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridStoreMetarial.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridStoreMetarial.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridStoreMetarial.DisplayLayout.Override.HeaderAppearance = Appearance51
        Me.GridStoreMetarial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridStoreMetarial.Location = New System.Drawing.Point(551, 127)
        Me.GridStoreMetarial.Name = "GridStoreMetarial"
        Me.GridStoreMetarial.Size = New System.Drawing.Size(167, 47)
        Me.GridStoreMetarial.TabIndex = 47
        Me.GridStoreMetarial.Text = "UltraDropDown1"
        Me.GridStoreMetarial.Visible = False
        '
        'GridStore
        '
        Appearance52.BackColor = System.Drawing.Color.White
        Appearance52.ForeColor = System.Drawing.Color.Navy
        Me.GridStore.DisplayLayout.Appearance = Appearance52
        Me.GridStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance53.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridStore.DisplayLayout.Override.HeaderAppearance = Appearance53
        Me.GridStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridStore.Location = New System.Drawing.Point(366, 127)
        Me.GridStore.Name = "GridStore"
        Me.GridStore.Size = New System.Drawing.Size(167, 47)
        Me.GridStore.TabIndex = 46
        Me.GridStore.Text = "UltraDropDown1"
        Me.GridStore.Visible = False
        '
        'LinkPro
        '
        Me.LinkPro.AutoSize = True
        Me.LinkPro.Location = New System.Drawing.Point(2, 13)
        Me.LinkPro.Name = "LinkPro"
        Me.LinkPro.Size = New System.Drawing.Size(66, 13)
        Me.LinkPro.TabIndex = 44
        Me.LinkPro.TabStop = True
        Me.LinkPro.Text = "Thành phẩm"
        '
        'btnAddMaterial
        '
        Appearance54.BackColor = System.Drawing.Color.White
        Appearance54.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance54.TextHAlignAsString = "Center"
        Appearance54.TextVAlignAsString = "Middle"
        Me.btnAddMaterial.Appearance = Appearance54
        Me.btnAddMaterial.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance55.BackColor = System.Drawing.Color.Yellow
        Appearance55.BackColor2 = System.Drawing.Color.Gold
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAddMaterial.HotTrackAppearance = Appearance55
        Me.btnAddMaterial.Location = New System.Drawing.Point(613, 8)
        Me.btnAddMaterial.Name = "btnAddMaterial"
        Appearance56.BackColor = System.Drawing.Color.Yellow
        Appearance56.BackColor2 = System.Drawing.Color.Gold
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAddMaterial.PressedAppearance = Appearance56
        Me.btnAddMaterial.Size = New System.Drawing.Size(155, 23)
        Me.btnAddMaterial.TabIndex = 5
        Me.btnAddMaterial.Text = "Chọn nguyên liệu"
        Me.btnAddMaterial.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAddMaterial.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtQty
        '
        Appearance57.BackColor = System.Drawing.Color.White
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.TextHAlignAsString = "Right"
        Me.txtQty.Appearance = Appearance57
        Me.txtQty.AutoSize = False
        Me.txtQty.BackColor = System.Drawing.Color.White
        Me.txtQty.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(440, 8)
        Me.txtQty.MaxLength = 8
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(46, 23)
        Me.txtQty.TabIndex = 1
        Me.txtQty.Text = "1"
        '
        'btnAdd
        '
        Appearance58.BackColor = System.Drawing.Color.White
        Appearance58.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance58.TextHAlignAsString = "Center"
        Appearance58.TextVAlignAsString = "Middle"
        Me.btnAdd.Appearance = Appearance58
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance59.BackColor = System.Drawing.Color.Yellow
        Appearance59.BackColor2 = System.Drawing.Color.Gold
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAdd.HotTrackAppearance = Appearance59
        Me.btnAdd.Location = New System.Drawing.Point(492, 8)
        Me.btnAdd.Name = "btnAdd"
        Appearance60.BackColor = System.Drawing.Color.Yellow
        Appearance60.BackColor2 = System.Drawing.Color.Gold
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAdd.PressedAppearance = Appearance60
        Me.btnAdd.Size = New System.Drawing.Size(63, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "&Thêm"
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboEndPro
        '
        Me.cboEndPro.AutoEdit = False
        Me.cboEndPro.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEndPro.DisplayLayout.Appearance = Appearance61
        Me.cboEndPro.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.ColHeadersVisible = False
        Me.cboEndPro.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboEndPro.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEndPro.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEndPro.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEndPro.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance63
        Me.cboEndPro.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance64.BackColor2 = System.Drawing.SystemColors.Control
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEndPro.DisplayLayout.GroupByBox.PromptAppearance = Appearance64
        Me.cboEndPro.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEndPro.DisplayLayout.MaxRowScrollRegions = 1
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEndPro.DisplayLayout.Override.ActiveCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEndPro.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.cboEndPro.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEndPro.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Me.cboEndPro.DisplayLayout.Override.CardAreaAppearance = Appearance67
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEndPro.DisplayLayout.Override.CellAppearance = Appearance68
        Me.cboEndPro.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEndPro.DisplayLayout.Override.CellPadding = 0
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEndPro.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.cboEndPro.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.cboEndPro.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEndPro.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.cboEndPro.DisplayLayout.Override.RowAppearance = Appearance71
        Me.cboEndPro.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEndPro.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.cboEndPro.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEndPro.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEndPro.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEndPro.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEndPro.Location = New System.Drawing.Point(92, 8)
        Me.cboEndPro.Name = "cboEndPro"
        Me.cboEndPro.Size = New System.Drawing.Size(342, 23)
        Me.cboEndPro.TabIndex = 0
        '
        'GridUnit
        '
        Appearance73.BackColor = System.Drawing.Color.White
        Appearance73.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance73
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance74.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance74
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(163, 127)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(167, 47)
        Me.GridUnit.TabIndex = 6
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'Grid
        '
        Appearance75.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance75
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance76.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance76
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance77
        Appearance78.BackColor = System.Drawing.Color.RoyalBlue
        Appearance78.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance78.FontData.BoldAsString = "True"
        Appearance78.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance78
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance79.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance79
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance80
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance81
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance82.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance82.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.FontData.BoldAsString = "True"
        Appearance82.TextHAlignAsString = "Left"
        Appearance82.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance82
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance83.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance84.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance84
        Me.Grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 20
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance85.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance85.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance85
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.Location = New System.Drawing.Point(10, 40)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(806, 389)
        Me.Grid.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách hàng bán")
        '
        'GroupDetail
        '
        Me.GroupDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangleRounded
        Me.GroupDetail.ContentPadding.Top = 3
        Me.GroupDetail.Controls.Add(Me.UltraTabControl2)
        Me.GroupDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupDetail.Location = New System.Drawing.Point(0, 26)
        Me.GroupDetail.Name = "GroupDetail"
        Me.GroupDetail.Size = New System.Drawing.Size(826, 138)
        Me.GroupDetail.TabIndex = 0
        '
        'UltraTabControl2
        '
        Appearance86.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance86
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(1, 3)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(824, 134)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel
        Me.UltraTabControl2.TabIndex = 0
        UltraTab1.Key = "001"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Thông tin chi tiết"
        UltraTab2.Key = "004"
        UltraTab2.TabPage = Me.UltraTabPageControl8
        UltraTab2.Text = "Theo dõi"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(820, 111)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBottom1)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.LabelCurTotalDiscount)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 603)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(826, 23)
        Me.Panel2.TabIndex = 4
        '
        'GroupBottom1
        '
        Me.GroupBottom1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangleRounded
        Me.GroupBottom1.Controls.Add(Me.chkAutoIPrice)
        Me.GroupBottom1.Controls.Add(Me.btnCalPrice)
        Me.GroupBottom1.Controls.Add(Me.btnCalMaterial)
        Me.GroupBottom1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBottom1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftInsideBorder
        Me.GroupBottom1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBottom1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBottom1.Name = "GroupBottom1"
        Me.GroupBottom1.Size = New System.Drawing.Size(533, 23)
        Me.GroupBottom1.TabIndex = 0
        Me.GroupBottom1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'chkAutoIPrice
        '
        Me.chkAutoIPrice.AutoSize = True
        Me.chkAutoIPrice.Location = New System.Drawing.Point(378, 3)
        Me.chkAutoIPrice.Name = "chkAutoIPrice"
        Me.chkAutoIPrice.Size = New System.Drawing.Size(147, 17)
        Me.chkAutoIPrice.TabIndex = 2
        Me.chkAutoIPrice.Text = "Tự động nhập giá vốn"
        Me.chkAutoIPrice.UseVisualStyleBackColor = True
        '
        'btnCalPrice
        '
        Appearance87.BackColor = System.Drawing.Color.White
        Appearance87.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance87.TextHAlignAsString = "Center"
        Appearance87.TextVAlignAsString = "Middle"
        Me.btnCalPrice.Appearance = Appearance87
        Me.btnCalPrice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance88.BackColor = System.Drawing.Color.Yellow
        Appearance88.BackColor2 = System.Drawing.Color.Gold
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCalPrice.HotTrackAppearance = Appearance88
        Me.btnCalPrice.Location = New System.Drawing.Point(197, 0)
        Me.btnCalPrice.Name = "btnCalPrice"
        Appearance89.BackColor = System.Drawing.Color.Yellow
        Appearance89.BackColor2 = System.Drawing.Color.Gold
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCalPrice.PressedAppearance = Appearance89
        Me.btnCalPrice.Size = New System.Drawing.Size(174, 24)
        Me.btnCalPrice.TabIndex = 1
        Me.btnCalPrice.Text = "Tính lại đơn gi&á thành phẩm"
        Me.btnCalPrice.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCalPrice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCalMaterial
        '
        Appearance90.BackColor = System.Drawing.Color.White
        Appearance90.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance90.TextHAlignAsString = "Center"
        Appearance90.TextVAlignAsString = "Middle"
        Me.btnCalMaterial.Appearance = Appearance90
        Me.btnCalMaterial.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance91.BackColor = System.Drawing.Color.Yellow
        Appearance91.BackColor2 = System.Drawing.Color.Gold
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCalMaterial.HotTrackAppearance = Appearance91
        Me.btnCalMaterial.Location = New System.Drawing.Point(7, 0)
        Me.btnCalMaterial.Name = "btnCalMaterial"
        Appearance92.BackColor = System.Drawing.Color.Yellow
        Appearance92.BackColor2 = System.Drawing.Color.Gold
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCalMaterial.PressedAppearance = Appearance92
        Me.btnCalMaterial.Size = New System.Drawing.Size(184, 24)
        Me.btnCalMaterial.TabIndex = 0
        Me.btnCalMaterial.Text = "Tính lại &số lượng nguyên liệu"
        Me.btnCalMaterial.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCalMaterial.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 600)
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
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9})
        UltraToolbar1.Text = "Menu"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance93.Image = My.Resources.Resources.navigate_beginning
        Appearance93.TextHAlignAsString = "Left"
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance93
        ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool10.SharedProps.ToolTipText = "Phiếu xuất hàng đầu tiên"
        ButtonTool10.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool10.SharedProps.Visible = False
        Appearance94.Image = My.Resources.Resources.navigate_left
        Appearance94.TextHAlignAsString = "Left"
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance94
        ButtonTool11.SharedProps.Caption = "ButtonTool2"
        ButtonTool11.SharedProps.ToolTipText = "Phiếu xuất hàng trước đó"
        ButtonTool11.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool11.SharedProps.Visible = False
        Appearance95.Image = My.Resources.Resources.navigate_right
        Appearance95.TextHAlignAsString = "Left"
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance95
        ButtonTool12.SharedProps.Caption = "ButtonTool3"
        ButtonTool12.SharedProps.ToolTipText = "Phiếu xuất hàng kế tiếp"
        ButtonTool12.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool12.SharedProps.Visible = False
        Appearance96.Image = My.Resources.Resources.navigate_end
        Appearance96.TextHAlignAsString = "Left"
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance96
        ButtonTool13.SharedProps.Caption = "ButtonTool4"
        ButtonTool13.SharedProps.ToolTipText = "Phiếu xuất hàng cuối cùng"
        ButtonTool13.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool13.SharedProps.Visible = False
        Appearance97.FontData.BoldAsString = "True"
        Appearance97.Image = My.Resources.Resources.disk_yellow
        Appearance97.TextHAlignAsString = "Left"
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance97
        ButtonTool14.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool14.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance98.FontData.BoldAsString = "True"
        Appearance98.Image = My.Resources.Resources.disk_blue
        Appearance98.TextHAlignAsString = "Left"
        ButtonTool15.SharedProps.AppearancesSmall.Appearance = Appearance98
        ButtonTool15.SharedProps.Caption = "&Lưu (F2)"
        ButtonTool15.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance99.FontData.BoldAsString = "True"
        Appearance99.Image = My.Resources.Resources.cancl_32
        Appearance99.TextHAlignAsString = "Left"
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance99
        ButtonTool16.SharedProps.Caption = "Thoát (ESC)"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance100.FontData.BoldAsString = "True"
        Appearance100.Image = My.Resources.Resources.document_add
        Appearance100.TextHAlignAsString = "Left"
        PopupMenuTool1.SharedProps.AppearancesSmall.Appearance = Appearance100
        PopupMenuTool1.SharedProps.Caption = "Tạo phiếu xuất hàng từ"
        PopupMenuTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18})
        Appearance101.FontData.BoldAsString = "True"
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance101
        ButtonTool19.SharedProps.Caption = "Bảng báo giá"
        Appearance102.FontData.BoldAsString = "True"
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance102
        ButtonTool20.SharedProps.Caption = "Đơn đặt hàng"
        Appearance103.FontData.BoldAsString = "True"
        Appearance103.Image = My.Resources.Resources.printer
        Appearance103.TextHAlignAsString = "Left"
        ButtonTool21.SharedProps.AppearancesSmall.Appearance = Appearance103
        ButtonTool21.SharedProps.Caption = "In ấn (Ctrl+P)  "
        ButtonTool21.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance104.Image = My.Resources.Resources.graphics_tablet1
        Appearance104.TextHAlignAsString = "Left"
        ButtonTool22.SharedProps.AppearancesSmall.Appearance = Appearance104
        ButtonTool22.SharedProps.Caption = "Xem (Ctrl+X)"
        ButtonTool22.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance105.FontData.BoldAsString = "True"
        Appearance105.Image = My.Resources.Resources.graphics_tablet
        Appearance105.TextHAlignAsString = "Left"
        ButtonTool23.SharedProps.AppearancesSmall.Appearance = Appearance105
        ButtonTool23.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool23.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool23.SharedProps.Visible = False
        Appearance106.FontData.BoldAsString = "True"
        LabelTool1.SharedProps.AppearancesSmall.Appearance = Appearance106
        LabelTool1.SharedProps.Caption = "Tùy chọn"
        ComboBoxTool1.SharedProps.Caption = "cboCurrenLayout"
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Mặc định"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Đơn giản"
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        ComboBoxTool1.ValueList = ValueList1
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, PopupMenuTool1, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, LabelTool1, ComboBoxTool1})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(826, 26)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 600)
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
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(826, 26)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 626)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(826, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'ctMenuProduct
        '
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddMaterial})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(169, 26)
        '
        'T_AddMaterial
        '
        Me.T_AddMaterial.Name = "T_AddMaterial"
        Me.T_AddMaterial.Size = New System.Drawing.Size(168, 22)
        Me.T_AddMaterial.Text = "Chọn nguyên liệu"
        '
        'PanelTitle
        '
        Me.PanelTitle.BackColor = System.Drawing.Color.Transparent
        Me.PanelTitle.Controls.Add(Me.lblTitle)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(826, 46)
        Me.PanelTitle.TabIndex = 12
        '
        'lblTitle
        '
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance107.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.FontData.BoldAsString = "True"
        Appearance107.FontData.SizeInPoints = 14.0!
        Appearance107.Image = My.Resources.Resources.item232x32_24_bit
        Appearance107.TextHAlignAsString = "Left"
        Appearance107.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance107
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(826, 46)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "PHIẾU LẮP RÁP"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(666, 142)
        '
        'FrmNewInstall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(826, 672)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewInstall"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboStoreMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.txtDeliverableAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayableAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.PanelSearch.ResumeLayout(False)
        Me.PanelSearch.PerformLayout()
        CType(Me.GridStoreMetarial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEndPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDetail.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBottom1.ResumeLayout(False)
        Me.GroupBottom1.PerformLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuProduct.ResumeLayout(False)
        Me.PanelTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
