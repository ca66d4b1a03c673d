Partial Class frmNewInMaintenance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnsaveprint")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToolBar3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToolBar5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToolBar6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToolBar2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnsaveprint")
        Dim appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboState = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.dtDaymonth = New System.Windows.Forms.DateTimePicker
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.lnkEmpReceice = New System.Windows.Forms.LinkLabel
        Me.LinkObject = New System.Windows.Forms.LinkLabel
        Me.txtOrdinal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboEmpReceice = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridEmp = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.PanelRight = New System.Windows.Forms.Panel
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelSearch = New System.Windows.Forms.Panel
        Me.txtFind1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtFind2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PanelOptionSearch = New System.Windows.Forms.Panel
        Me.RCodeName = New System.Windows.Forms.RadioButton
        Me.RProductName = New System.Windows.Forms.RadioButton
        Me.RProductID = New System.Windows.Forms.RadioButton
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtBarcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbProduct = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabProduct = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridService = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnCalDiscount = New Infragistics.Win.Misc.UltraButton
        Me.ctMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.T_AddNew = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpReceice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSearch.SuspendLayout()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOptionSearch.SuspendLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.TabProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabProduct.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GridService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.ctMenuProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.Label6)
        Me.UltraTabPageControl5.Controls.Add(Me.txtTotal)
        Me.UltraTabPageControl5.Controls.Add(Me.Label2)
        Me.UltraTabPageControl5.Controls.Add(Me.cboState)
        Me.UltraTabPageControl5.Controls.Add(Me.dtDaymonth)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Controls.Add(Me.Label7)
        Me.UltraTabPageControl5.Controls.Add(Me.lnkEmpReceice)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtOrdinal)
        Me.UltraTabPageControl5.Controls.Add(Me.txtSID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmpReceice)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(795, 88)
        '
        'txtPhone
        '
        Me.txtPhone.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(646, 33)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(140, 24)
        Me.txtPhone.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(582, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Điện thoại"
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotal.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotal.Location = New System.Drawing.Point(646, 58)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(140, 25)
        Me.txtTotal.TabIndex = 24
        Me.txtTotal.Text = "0"
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(583, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Tổng cộng"
        '
        'cboState
        '
        Me.cboState.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboState.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Đã tiếp nhận"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Đang sửa chữa"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "Hoàn thành"
        ValueListItem4.DataValue = "ValueListItem3"
        ValueListItem4.DisplayText = "Đã trả hàng"
        Me.cboState.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        Me.cboState.Location = New System.Drawing.Point(402, 59)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(175, 22)
        Me.cboState.SyncWithCurrencyManager = False
        Me.cboState.TabIndex = 22
        '
        'dtDaymonth
        '
        Me.dtDaymonth.CustomFormat = "dd/MM/yyyy"
        Me.dtDaymonth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDaymonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDaymonth.Location = New System.Drawing.Point(402, 5)
        Me.dtDaymonth.Name = "dtDaymonth"
        Me.dtDaymonth.Size = New System.Drawing.Size(175, 21)
        Me.dtDaymonth.TabIndex = 2
        '
        'cboObject
        '
        Me.cboObject.AutoEdit = False
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance1.BackColor = System.Drawing.SystemColors.Window
        appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = appearance1
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = appearance2
        appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = appearance38
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance43.BackColor2 = System.Drawing.SystemColors.Control
        appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = appearance43
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        appearance44.BackColor = System.Drawing.SystemColors.Window
        appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = appearance44
        appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = appearance45
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance47.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = appearance47
        appearance48.BorderColor = System.Drawing.Color.Silver
        appearance48.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = appearance48
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        appearance51.BackColor = System.Drawing.SystemColors.Control
        appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance51.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = appearance51
        appearance52.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = appearance52
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance53.BackColor = System.Drawing.SystemColors.Window
        appearance53.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = appearance53
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance54.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = appearance54
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(94, 31)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(483, 23)
        Me.cboObject.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(332, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Trạng thái"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkEmpReceice
        '
        Me.lnkEmpReceice.AutoSize = True
        Me.lnkEmpReceice.BackColor = System.Drawing.Color.Transparent
        Me.lnkEmpReceice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkEmpReceice.Location = New System.Drawing.Point(4, 60)
        Me.lnkEmpReceice.Name = "lnkEmpReceice"
        Me.lnkEmpReceice.Size = New System.Drawing.Size(82, 13)
        Me.lnkEmpReceice.TabIndex = 10
        Me.lnkEmpReceice.TabStop = True
        Me.lnkEmpReceice.Text = "NV tiếp nhận(*)"
        Me.lnkEmpReceice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkObject.Location = New System.Drawing.Point(4, 33)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(80, 13)
        Me.LinkObject.TabIndex = 5
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Khách hàng (*)"
        '
        'txtOrdinal
        '
        appearance84.BackColor = System.Drawing.Color.White
        appearance84.FontData.BoldAsString = "True"
        appearance84.TextHAlignAsString = "Right"
        Me.txtOrdinal.Appearance = appearance84
        Me.txtOrdinal.BackColor = System.Drawing.Color.White
        Me.txtOrdinal.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtOrdinal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdinal.Location = New System.Drawing.Point(75, 49)
        Me.txtOrdinal.MaxLength = 8
        Me.txtOrdinal.Name = "txtOrdinal"
        Me.txtOrdinal.Size = New System.Drawing.Size(13, 22)
        Me.txtOrdinal.TabIndex = 0
        Me.txtOrdinal.Text = "1"
        Me.txtOrdinal.Visible = False
        '
        'txtSID
        '
        appearance117.BackColor = System.Drawing.Color.White
        appearance117.FontData.BoldAsString = "True"
        appearance117.TextHAlignAsString = "Right"
        Me.txtSID.Appearance = appearance117
        Me.txtSID.BackColor = System.Drawing.Color.White
        Me.txtSID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtSID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSID.Location = New System.Drawing.Point(75, 5)
        Me.txtSID.MaxLength = 8
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(13, 22)
        Me.txtSID.TabIndex = 0
        Me.txtSID.Visible = False
        '
        'txtNumID
        '
        appearance118.BackColor = System.Drawing.Color.White
        appearance118.FontData.BoldAsString = "True"
        appearance118.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = appearance118
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(94, 5)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(51, 22)
        Me.txtNumID.TabIndex = 0
        '
        'cboEmpReceice
        '
        Me.cboEmpReceice.AutoEdit = False
        Me.cboEmpReceice.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance119.BackColor = System.Drawing.SystemColors.Window
        appearance119.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmpReceice.DisplayLayout.Appearance = appearance119
        Me.cboEmpReceice.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboEmpReceice.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboEmpReceice.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmpReceice.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance120.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance120.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance120.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpReceice.DisplayLayout.GroupByBox.Appearance = appearance120
        appearance121.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpReceice.DisplayLayout.GroupByBox.BandLabelAppearance = appearance121
        Me.cboEmpReceice.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance122.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance122.BackColor2 = System.Drawing.SystemColors.Control
        appearance122.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance122.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpReceice.DisplayLayout.GroupByBox.PromptAppearance = appearance122
        Me.cboEmpReceice.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmpReceice.DisplayLayout.MaxRowScrollRegions = 1
        appearance126.BackColor = System.Drawing.SystemColors.Window
        appearance126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpReceice.DisplayLayout.Override.ActiveCellAppearance = appearance126
        appearance127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance127.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpReceice.DisplayLayout.Override.ActiveRowAppearance = appearance127
        Me.cboEmpReceice.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmpReceice.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance3.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmpReceice.DisplayLayout.Override.CardAreaAppearance = appearance3
        appearance98.BorderColor = System.Drawing.Color.Silver
        appearance98.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmpReceice.DisplayLayout.Override.CellAppearance = appearance98
        Me.cboEmpReceice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmpReceice.DisplayLayout.Override.CellPadding = 0
        appearance99.BackColor = System.Drawing.SystemColors.Control
        appearance99.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance99.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance99.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpReceice.DisplayLayout.Override.GroupByRowAppearance = appearance99
        appearance103.TextHAlignAsString = "Left"
        Me.cboEmpReceice.DisplayLayout.Override.HeaderAppearance = appearance103
        Me.cboEmpReceice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmpReceice.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance104.BackColor = System.Drawing.SystemColors.Window
        appearance104.BorderColor = System.Drawing.Color.Silver
        Me.cboEmpReceice.DisplayLayout.Override.RowAppearance = appearance104
        Me.cboEmpReceice.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance105.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmpReceice.DisplayLayout.Override.TemplateAddRowAppearance = appearance105
        Me.cboEmpReceice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmpReceice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmpReceice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmpReceice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboEmpReceice.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboEmpReceice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpReceice.Location = New System.Drawing.Point(94, 58)
        Me.cboEmpReceice.Name = "cboEmpReceice"
        Me.cboEmpReceice.Size = New System.Drawing.Size(231, 23)
        Me.cboEmpReceice.TabIndex = 11
        '
        'txtDateID
        '
        appearance136.BackColor = System.Drawing.Color.LemonChiffon
        appearance136.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = appearance136
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(150, 5)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(175, 22)
        Me.txtDateID.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 8)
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
        Me.Label4.Location = New System.Drawing.Point(335, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày nhận"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl8.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(795, 88)
        '
        'txtNote
        '
        appearance137.BackColor = System.Drawing.Color.White
        appearance137.FontData.BoldAsString = "True"
        appearance137.TextHAlignAsString = "Left"
        Me.txtNote.Appearance = appearance137
        Me.txtNote.BackColor = System.Drawing.Color.White
        Me.txtNote.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.MaxLength = 255
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(548, 88)
        Me.txtNote.TabIndex = 10
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtEditor)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtDateEdit)
        Me.Panel2.Controls.Add(Me.txtCreator)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtDateCreate)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(548, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(247, 88)
        Me.Panel2.TabIndex = 9
        '
        'txtEditor
        '
        appearance138.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = appearance138
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtEditor.Location = New System.Drawing.Point(91, 55)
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
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Người tạo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateEdit
        '
        appearance115.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = appearance115
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDateEdit.Location = New System.Drawing.Point(91, 80)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'txtCreator
        '
        appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = appearance34
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCreator.Location = New System.Drawing.Point(91, 5)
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
        Me.Label11.Location = New System.Drawing.Point(3, 81)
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
        Me.Label9.Location = New System.Drawing.Point(3, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Người hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateCreate
        '
        appearance85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = appearance85
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDateCreate.Location = New System.Drawing.Point(91, 30)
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
        Me.Label10.Location = New System.Drawing.Point(3, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày tạo"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridEmp)
        Me.UltraTabPageControl1.Controls.Add(Me.GridUnit)
        Me.UltraTabPageControl1.Controls.Add(Me.grid)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(795, 276)
        '
        'GridEmp
        '
        appearance100.BackColor = System.Drawing.Color.White
        appearance100.ForeColor = System.Drawing.Color.Navy
        Me.GridEmp.DisplayLayout.Appearance = appearance100
        Me.GridEmp.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.GridEmp.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridEmp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridEmp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance102.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance102.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridEmp.DisplayLayout.Override.HeaderAppearance = appearance102
        Me.GridEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEmp.Location = New System.Drawing.Point(444, 39)
        Me.GridEmp.Name = "GridEmp"
        Me.GridEmp.Size = New System.Drawing.Size(167, 47)
        Me.GridEmp.TabIndex = 7
        Me.GridEmp.Visible = False
        '
        'GridUnit
        '
        appearance111.BackColor = System.Drawing.Color.White
        appearance111.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = appearance111
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.GridUnit.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance94.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = appearance94
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(57, 25)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(167, 47)
        Me.GridUnit.TabIndex = 4
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'grid
        '
        appearance81.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = appearance81
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand8.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand8.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        appearance83.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand8.Override.RowAppearance = appearance83
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = appearance88
        appearance89.BackColor = System.Drawing.Color.RoyalBlue
        appearance89.BackColor2 = System.Drawing.Color.CornflowerBlue
        appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance89.FontData.BoldAsString = "True"
        appearance89.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = appearance89
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        appearance90.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = appearance90
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = appearance91
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = appearance92
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        appearance93.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance93.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance93.FontData.BoldAsString = "True"
        appearance93.TextHAlignAsString = "Left"
        appearance93.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = appearance93
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        appearance106.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = appearance106
        appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance107.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = appearance107
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 12
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        appearance108.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance108.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance108.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = appearance108
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(0, 0)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(795, 276)
        Me.grid.TabIndex = 5
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(639, 158)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1085, 47)
        Me.Panel1.TabIndex = 0
        '
        'UltraLabel1
        '
        appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance101.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance101.FontData.BoldAsString = "True"
        appearance101.FontData.SizeInPoints = 14.0!
        appearance101.ForeColor = System.Drawing.Color.Black
        appearance101.Image = My.Resources.Resources.repair
        appearance101.TextHAlignAsString = "Left"
        appearance101.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = appearance101
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1085, 46)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "PHIẾU TIẾP NHẬN"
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
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool5, ButtonTool7, ButtonTool8, ButtonTool2, ButtonTool6, ButtonTool4, ButtonTool3, ButtonTool15, ButtonTool16})
        UltraToolbar1.Text = "ToolMenu1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        appearance61.Image = My.Resources.Resources.navigate_beginning
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = appearance61
        ButtonTool19.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool19.SharedProps.ToolTipText = "Đơn đặt hàng bán đầu tiên"
        ButtonTool19.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool19.SharedProps.Visible = False
        appearance64.Image = My.Resources.Resources.navigate_left
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = appearance64
        ButtonTool20.SharedProps.Caption = "ButtonTool2"
        ButtonTool20.SharedProps.ToolTipText = "Đơn đặt hàng bán trước đó"
        ButtonTool20.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool20.SharedProps.Visible = False
        appearance65.Image = My.Resources.Resources.navigate_right
        ButtonTool23.SharedProps.AppearancesSmall.Appearance = appearance65
        ButtonTool23.SharedProps.Caption = "ButtonTool3"
        ButtonTool23.SharedProps.ToolTipText = "Đơn đặt hàng bán kế tiếp"
        ButtonTool23.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool23.SharedProps.Visible = False
        appearance66.Image = My.Resources.Resources.navigate_end
        ButtonTool24.SharedProps.AppearancesSmall.Appearance = appearance66
        ButtonTool24.SharedProps.Caption = "ButtonTool4"
        ButtonTool24.SharedProps.ToolTipText = "Đơn đặt hàng bán cuối cùng"
        ButtonTool24.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool24.SharedProps.Visible = False
        appearance39.FontData.BoldAsString = "True"
        appearance39.Image = My.Resources.Resources.disk_yellow
        appearance39.TextHAlignAsString = "Left"
        ToolBar3.SharedProps.AppearancesSmall.Appearance = appearance39
        ToolBar3.SharedProps.Caption = "Lưu và thoát (F4)"
        ToolBar3.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ToolBar3.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F4
        appearance40.FontData.BoldAsString = "True"
        appearance40.Image = My.Resources.Resources.disk_blue
        appearance40.TextHAlignAsString = "Left"
        ToolBar5.SharedProps.AppearancesSmall.Appearance = appearance40
        ToolBar5.SharedProps.Caption = "Lưu (F2)"
        ToolBar5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ToolBar5.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F2
        appearance41.FontData.BoldAsString = "True"
        appearance41.Image = My.Resources.Resources.cancl_32
        appearance41.TextHAlignAsString = "Left"
        ToolBar6.SharedProps.AppearancesSmall.Appearance = appearance41
        ToolBar6.SharedProps.Caption = "Thoát (ESC)"
        ToolBar6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        appearance63.FontData.BoldAsString = "True"
        appearance63.Image = My.Resources.Resources.printer
        appearance63.TextHAlignAsString = "Left"
        ToolBar2.SharedProps.AppearancesSmall.Appearance = appearance63
        ToolBar2.SharedProps.Caption = "In ấn (Ctrl+P)"
        ToolBar2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ToolBar2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        appearance62.FontData.BoldAsString = "True"
        appearance62.Image = My.Resources.Resources.edit2
        appearance62.TextHAlignAsString = "Left"
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = appearance62
        ButtonTool11.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool11.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool11.SharedProps.Visible = False
        appearance68.FontData.BoldAsString = "True"
        appearance68.Image = My.Resources.Resources.printer
        ButtonTool22.SharedProps.AppearancesSmall.Appearance = appearance68
        ButtonTool22.SharedProps.Caption = "Lưu - In (F3)"
        ButtonTool22.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool22.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, ButtonTool20, ButtonTool23, ButtonTool24, ToolBar3, ToolBar5, ToolBar6, ToolBar2, ButtonTool11, ButtonTool22})
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 47)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1085, 26)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 548)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1085, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 47)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 501)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1085, 47)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 501)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        'PanelRight
        '
        Me.PanelRight.Controls.Add(Me.GridProduct)
        Me.PanelRight.Controls.Add(Me.PanelSearch)
        Me.PanelRight.Controls.Add(Me.PanelOptionSearch)
        Me.PanelRight.Controls.Add(Me.cboGroup)
        Me.PanelRight.Controls.Add(Me.Label1)
        Me.PanelRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelRight.Location = New System.Drawing.Point(807, 73)
        Me.PanelRight.Name = "PanelRight"
        Me.PanelRight.Size = New System.Drawing.Size(278, 475)
        Me.PanelRight.TabIndex = 9
        '
        'GridProduct
        '
        appearance6.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = appearance6
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = appearance7
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        appearance123.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = appearance123
        appearance33.BackColor = System.Drawing.Color.RoyalBlue
        appearance33.BackColor2 = System.Drawing.Color.CornflowerBlue
        appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance33.FontData.BoldAsString = "True"
        appearance33.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = appearance33
        Me.GridProduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        appearance8.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = appearance8
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        appearance9.FontData.BoldAsString = "True"
        appearance9.FontData.SizeInPoints = 14.0!
        Me.GridProduct.DisplayLayout.Override.FilterCellAppearance = appearance9
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Match
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = appearance10
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance11.FontData.BoldAsString = "True"
        appearance11.TextHAlignAsString = "Left"
        appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = appearance11
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        appearance12.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = appearance12
        appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = appearance13
        Me.GridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 12
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance14.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = appearance14
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Location = New System.Drawing.Point(0, 97)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(278, 378)
        Me.GridProduct.TabIndex = 12
        '
        'PanelSearch
        '
        Me.PanelSearch.Controls.Add(Me.txtFind1)
        Me.PanelSearch.Controls.Add(Me.txtFind2)
        Me.PanelSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSearch.Location = New System.Drawing.Point(0, 69)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Size = New System.Drawing.Size(278, 28)
        Me.PanelSearch.TabIndex = 11
        '
        'txtFind1
        '
        Me.txtFind1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtFind1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFind1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind1.Location = New System.Drawing.Point(0, 0)
        Me.txtFind1.MaxLength = 50
        Me.txtFind1.Name = "txtFind1"
        Me.txtFind1.Size = New System.Drawing.Size(198, 25)
        Me.txtFind1.TabIndex = 0
        '
        'txtFind2
        '
        Me.txtFind2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtFind2.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtFind2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind2.Location = New System.Drawing.Point(198, 0)
        Me.txtFind2.MaxLength = 50
        Me.txtFind2.Name = "txtFind2"
        Me.txtFind2.Size = New System.Drawing.Size(80, 25)
        Me.txtFind2.TabIndex = 9
        Me.txtFind2.Visible = False
        '
        'PanelOptionSearch
        '
        Me.PanelOptionSearch.Controls.Add(Me.RCodeName)
        Me.PanelOptionSearch.Controls.Add(Me.RProductName)
        Me.PanelOptionSearch.Controls.Add(Me.RProductID)
        Me.PanelOptionSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelOptionSearch.Location = New System.Drawing.Point(0, 38)
        Me.PanelOptionSearch.Name = "PanelOptionSearch"
        Me.PanelOptionSearch.Size = New System.Drawing.Size(278, 31)
        Me.PanelOptionSearch.TabIndex = 5
        '
        'RCodeName
        '
        Me.RCodeName.BackColor = System.Drawing.Color.Transparent
        Me.RCodeName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RCodeName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCodeName.Location = New System.Drawing.Point(92, 0)
        Me.RCodeName.Name = "RCodeName"
        Me.RCodeName.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.RCodeName.Size = New System.Drawing.Size(186, 31)
        Me.RCodeName.TabIndex = 2
        Me.RCodeName.Text = "Mã + Tên"
        Me.RCodeName.UseVisualStyleBackColor = False
        '
        'RProductName
        '
        Me.RProductName.AutoSize = True
        Me.RProductName.BackColor = System.Drawing.Color.Transparent
        Me.RProductName.Dock = System.Windows.Forms.DockStyle.Left
        Me.RProductName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RProductName.Location = New System.Drawing.Point(44, 0)
        Me.RProductName.Name = "RProductName"
        Me.RProductName.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.RProductName.Size = New System.Drawing.Size(48, 31)
        Me.RProductName.TabIndex = 1
        Me.RProductName.Text = "Tên"
        Me.RProductName.UseVisualStyleBackColor = False
        '
        'RProductID
        '
        Me.RProductID.AutoSize = True
        Me.RProductID.BackColor = System.Drawing.Color.Transparent
        Me.RProductID.Checked = True
        Me.RProductID.Dock = System.Windows.Forms.DockStyle.Left
        Me.RProductID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RProductID.Location = New System.Drawing.Point(0, 0)
        Me.RProductID.Name = "RProductID"
        Me.RProductID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.RProductID.Size = New System.Drawing.Size(44, 31)
        Me.RProductID.TabIndex = 0
        Me.RProductID.TabStop = True
        Me.RProductID.Text = "Mã"
        Me.RProductID.UseVisualStyleBackColor = False
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance35.BackColor = System.Drawing.SystemColors.Window
        appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = appearance35
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand9.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = appearance36
        appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = appearance37
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance95.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance95.BackColor2 = System.Drawing.SystemColors.Control
        appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance95.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = appearance95
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        appearance97.BackColor = System.Drawing.SystemColors.Window
        appearance97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = appearance97
        appearance109.BackColor = System.Drawing.SystemColors.Highlight
        appearance109.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = appearance109
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = appearance16
        appearance17.BorderColor = System.Drawing.Color.Silver
        appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = appearance17
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        appearance18.BackColor = System.Drawing.SystemColors.Control
        appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = appearance18
        appearance19.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = appearance19
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance20.BackColor = System.Drawing.SystemColors.Window
        appearance20.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = appearance20
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = appearance21
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboGroup.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboGroup.Location = New System.Drawing.Point(0, 15)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(278, 23)
        Me.cboGroup.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(278, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Nhóm hàng"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.PanelRight
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(799, 73)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 10
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'UltraTabControl2
        '
        appearance125.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = appearance125
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 73)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(799, 111)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.UltraTabControl2.TabIndex = 11
        UltraTab1.Key = "001"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Thông tin chính"
        UltraTab4.Key = "004"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "Ghi chú - Theo dõi"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(795, 88)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.txtBarcode)
        Me.Panel3.Controls.Add(Me.Panel10)
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 184)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel3.Size = New System.Drawing.Size(799, 65)
        Me.Panel3.TabIndex = 16
        '
        'txtBarcode
        '
        appearance110.TextHAlignAsString = "Center"
        Me.txtBarcode.Appearance = appearance110
        Me.txtBarcode.AutoSize = False
        Me.txtBarcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(97, 5)
        Me.txtBarcode.MaxLength = 50
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBarcode.Size = New System.Drawing.Size(652, 55)
        Me.txtBarcode.TabIndex = 1
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(749, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(5, 55)
        Me.Panel10.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnAdd)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(754, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(45, 55)
        Me.Panel8.TabIndex = 3
        '
        'btnAdd
        '
        appearance112.BackColor = System.Drawing.Color.LightSteelBlue
        appearance112.BackColor2 = System.Drawing.Color.White
        appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        appearance112.BorderColor = System.Drawing.Color.LightSteelBlue
        appearance112.FontData.BoldAsString = "True"
        appearance112.Image = My.Resources.Resources.down
        appearance112.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance112.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = appearance112
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        appearance113.BackColor = System.Drawing.Color.Yellow
        appearance113.BackColor2 = System.Drawing.Color.White
        appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnAdd.HotTrackAppearance = appearance113
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAdd.Location = New System.Drawing.Point(0, 0)
        Me.btnAdd.Name = "btnAdd"
        appearance114.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance114.BackColor2 = System.Drawing.Color.White
        appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAdd.PressedAppearance = appearance114
        Me.btnAdd.Size = New System.Drawing.Size(45, 55)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lbProduct)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(97, 55)
        Me.Panel6.TabIndex = 0
        '
        'lbProduct
        '
        Me.lbProduct.BackColor = System.Drawing.Color.Transparent
        Me.lbProduct.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProduct.Location = New System.Drawing.Point(4, 3)
        Me.lbProduct.Name = "lbProduct"
        Me.lbProduct.Size = New System.Drawing.Size(77, 46)
        Me.lbProduct.TabIndex = 10
        Me.lbProduct.Text = "Mã hàng (F9)"
        Me.lbProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(313, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabProduct
        '
        appearance4.BackColor = System.Drawing.Color.Transparent
        Me.TabProduct.Appearance = appearance4
        Me.TabProduct.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabProduct.Controls.Add(Me.UltraTabPageControl1)
        Me.TabProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabProduct.Location = New System.Drawing.Point(0, 249)
        Me.TabProduct.Name = "TabProduct"
        Me.TabProduct.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabProduct.Size = New System.Drawing.Size(799, 299)
        Me.TabProduct.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.TabProduct.TabIndex = 17
        UltraTab3.Key = "001"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Hàng tiếp nhận"
        Me.TabProduct.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.TabProduct.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(795, 276)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridService)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(639, 247)
        '
        'GridService
        '
        appearance5.BackColor = System.Drawing.Color.White
        Me.GridService.DisplayLayout.Appearance = appearance5
        Me.GridService.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand7.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand7.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        appearance23.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand7.Override.RowAppearance = appearance23
        Me.GridService.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GridService.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridService.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridService.DisplayLayout.GroupByBox.Hidden = True
        Me.GridService.DisplayLayout.InterBandSpacing = 10
        Me.GridService.DisplayLayout.MaxColScrollRegions = 1
        Me.GridService.DisplayLayout.MaxRowScrollRegions = 1
        appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridService.DisplayLayout.Override.ActiveCellAppearance = appearance24
        appearance25.BackColor = System.Drawing.Color.RoyalBlue
        appearance25.BackColor2 = System.Drawing.Color.CornflowerBlue
        appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance25.FontData.BoldAsString = "True"
        appearance25.ForeColor = System.Drawing.Color.White
        Me.GridService.DisplayLayout.Override.ActiveRowAppearance = appearance25
        Me.GridService.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridService.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridService.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        appearance26.BackColor = System.Drawing.Color.Transparent
        Me.GridService.DisplayLayout.Override.CardAreaAppearance = appearance26
        Me.GridService.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridService.DisplayLayout.Override.FilterCellAppearanceActive = appearance27
        Me.GridService.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridService.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridService.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Match
        Me.GridService.DisplayLayout.Override.FilterOperatorDropDownItems = Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match
        Me.GridService.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridService.DisplayLayout.Override.FilterRowAppearance = appearance28
        Me.GridService.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance29.FontData.BoldAsString = "True"
        appearance29.TextHAlignAsString = "Left"
        appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridService.DisplayLayout.Override.HeaderAppearance = appearance29
        Me.GridService.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        appearance30.BackColor = System.Drawing.Color.AliceBlue
        Me.GridService.DisplayLayout.Override.RowAlternateAppearance = appearance30
        appearance31.BackColor = System.Drawing.Color.AliceBlue
        appearance31.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridService.DisplayLayout.Override.RowSelectorAppearance = appearance31
        Me.GridService.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridService.DisplayLayout.Override.RowSelectorWidth = 12
        Me.GridService.DisplayLayout.Override.RowSpacingBefore = 0
        appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance32.ForeColor = System.Drawing.Color.Black
        Me.GridService.DisplayLayout.Override.SelectedRowAppearance = appearance32
        Me.GridService.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridService.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridService.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridService.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridService.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridService.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridService.Location = New System.Drawing.Point(0, 35)
        Me.GridService.Name = "GridService"
        Me.GridService.Size = New System.Drawing.Size(639, 212)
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
        Me.UltraGroupBox1.Size = New System.Drawing.Size(639, 35)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnCalDiscount
        '
        appearance15.BackColor = System.Drawing.Color.LightSteelBlue
        appearance15.BackColor2 = System.Drawing.Color.White
        appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        appearance15.BorderColor = System.Drawing.Color.LightSteelBlue
        appearance15.FontData.BoldAsString = "True"
        appearance15.ForeColor = System.Drawing.Color.Black
        appearance15.Image = My.Resources.Resources.yes32x32_24_bit
        Me.btnCalDiscount.Appearance = appearance15
        Me.btnCalDiscount.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnCalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        appearance22.BackColor = System.Drawing.Color.Yellow
        appearance22.BackColor2 = System.Drawing.Color.White
        appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnCalDiscount.HotTrackAppearance = appearance22
        Me.btnCalDiscount.Location = New System.Drawing.Point(4, 4)
        Me.btnCalDiscount.Name = "btnCalDiscount"
        appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance56.BackColor2 = System.Drawing.Color.White
        appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCalDiscount.PressedAppearance = appearance56
        Me.btnCalDiscount.Size = New System.Drawing.Size(146, 26)
        Me.btnCalDiscount.TabIndex = 0
        Me.btnCalDiscount.Text = "Tính tự động CK-KM"
        Me.btnCalDiscount.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCalDiscount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctMenuProduct
        '
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_AddNew})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(183, 48)
        '
        'T_View
        '
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.Size = New System.Drawing.Size(182, 22)
        Me.T_View.Text = "Xem chi tiết"
        '
        'T_AddNew
        '
        Me.T_AddNew.Image = My.Resources.Resources.document_add
        Me.T_AddNew.Name = "T_AddNew"
        Me.T_AddNew.Size = New System.Drawing.Size(182, 22)
        Me.T_AddNew.Text = "Thêm mới hàng hóa"
        '
        'frmNewInMaintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1085, 548)
        Me.Controls.Add(Me.TabProduct)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.UltraTabControl2)
        Me.Controls.Add(Me.CollapsibleSplitter1)
        Me.Controls.Add(Me.PanelRight)
        Me.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frmNewInMaintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmNewInMaintenance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpReceice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ResumeLayout(False)
        Me.PanelRight.PerformLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSearch.ResumeLayout(False)
        Me.PanelSearch.PerformLayout()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOptionSearch.ResumeLayout(False)
        Me.PanelOptionSearch.PerformLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.TabProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabProduct.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GridService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ctMenuProduct.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
