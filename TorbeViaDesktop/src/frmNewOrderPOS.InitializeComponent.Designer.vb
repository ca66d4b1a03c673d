Partial Class frmNewOrderPOS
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtCardNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LinkObject = New System.Windows.Forms.LinkLabel
        Me.chNgayLap = New System.Windows.Forms.CheckBox
        Me.txtObject = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.chisTemp = New System.Windows.Forms.CheckBox
        Me.chQuetThe = New System.Windows.Forms.CheckBox
        Me.txtCard = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCard2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.dtOrderDate = New System.Windows.Forms.DateTimePicker
        Me.btnFindCard = New Infragistics.Win.Misc.UltraButton
        Me.lblThongtinThe = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNote = New System.Windows.Forms.RichTextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label12 = New System.Windows.Forms.Label
        Me.PanelSearch = New System.Windows.Forms.Panel
        Me.txtBarcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.P_Store_Instock = New System.Windows.Forms.Panel
        Me.P_DT = New System.Windows.Forms.Panel
        Me.lblton = New Infragistics.Win.Misc.UltraLabel
        Me.P_Store = New System.Windows.Forms.Panel
        Me.txtQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblFindProduct = New System.Windows.Forms.LinkLabel
        Me.txtTotalDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PTotal = New System.Windows.Forms.Panel
        Me.chDebt = New System.Windows.Forms.CheckBox
        Me.txtPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblDiem = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTotalTax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboTax = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.P_Main = New System.Windows.Forms.Panel
        Me.lblChuThich = New Infragistics.Win.Misc.UltraLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.gridUnitKM = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.GridService = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnSavePrint = New Infragistics.Win.Misc.UltraButton
        Me.btnFirst = New Infragistics.Win.Misc.UltraButton
        Me.btnLast = New Infragistics.Win.Misc.UltraButton
        Me.btnNext = New Infragistics.Win.Misc.UltraButton
        Me.btnPre = New Infragistics.Win.Misc.UltraButton
        Me.btnClose = New Infragistics.Win.Misc.UltraButton
        Me.btnOrderTempList = New Infragistics.Win.Misc.UltraButton
        Me.btnPayment = New Infragistics.Win.Misc.UltraButton
        Me.btnSaveTemp = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.grpListPro = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pFilter = New System.Windows.Forms.Panel
        Me.txtFind1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.pOption = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboStore = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBottom1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GroupBottom2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.PanelTitle = New System.Windows.Forms.Panel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ctMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.T_AddNew = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ViewImage = New System.Windows.Forms.ToolStripMenuItem
        Me.T_AddImage = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.txtCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSearch.SuspendLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Store_Instock.SuspendLayout()
        Me.P_DT.SuspendLayout()
        Me.P_Store.SuspendLayout()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PTotal.SuspendLayout()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.P_Main.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.gridUnitKM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.grpListPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpListPro.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFilter.SuspendLayout()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pOption.SuspendLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom1.SuspendLayout()
        CType(Me.GroupBottom2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(780, 82)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtCardNo)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.txtNum)
        Me.Panel4.Controls.Add(Me.txtAddress)
        Me.Panel4.Controls.Add(Me.LinkObject)
        Me.Panel4.Controls.Add(Me.chNgayLap)
        Me.Panel4.Controls.Add(Me.txtObject)
        Me.Panel4.Controls.Add(Me.chisTemp)
        Me.Panel4.Controls.Add(Me.chQuetThe)
        Me.Panel4.Controls.Add(Me.txtCard)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.txtCard2)
        Me.Panel4.Controls.Add(Me.txtPhone)
        Me.Panel4.Controls.Add(Me.dtOrderDate)
        Me.Panel4.Controls.Add(Me.btnFindCard)
        Me.Panel4.Controls.Add(Me.lblThongtinThe)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(780, 82)
        Me.Panel4.TabIndex = 16
        '
        'txtCardNo
        '
        Me.txtCardNo.Location = New System.Drawing.Point(543, 57)
        Me.txtCardNo.MaxLength = 50
        Me.txtCardNo.Name = "txtCardNo"
        Me.txtCardNo.Size = New System.Drawing.Size(159, 22)
        Me.txtCardNo.TabIndex = 38
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(467, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 13)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Mã thẻ(F9)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNum
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.txtNum.Appearance = Appearance1
        Me.txtNum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtNum.Enabled = False
        Me.txtNum.Location = New System.Drawing.Point(185, 8)
        Me.txtNum.MaxLength = 20
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNum.Size = New System.Drawing.Size(84, 22)
        Me.txtNum.TabIndex = 16
        Me.txtNum.Visible = False
        '
        'txtAddress
        '
        Me.txtAddress.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtAddress.Location = New System.Drawing.Point(102, 32)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(358, 47)
        Me.txtAddress.TabIndex = 2
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkObject.Location = New System.Drawing.Point(13, 8)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(83, 13)
        Me.LinkObject.TabIndex = 7
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Khách hàng(F6)"
        '
        'chNgayLap
        '
        Me.chNgayLap.AutoSize = True
        Me.chNgayLap.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNgayLap.ForeColor = System.Drawing.Color.Black
        Me.chNgayLap.Location = New System.Drawing.Point(468, 33)
        Me.chNgayLap.Name = "chNgayLap"
        Me.chNgayLap.Size = New System.Drawing.Size(68, 17)
        Me.chNgayLap.TabIndex = 15
        Me.chNgayLap.Text = "Ngày lập"
        Me.chNgayLap.UseVisualStyleBackColor = True
        '
        'txtObject
        '
        Appearance2.FontData.BoldAsString = "True"
        Me.txtObject.Appearance = Appearance2
        Me.txtObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObject.Location = New System.Drawing.Point(102, 8)
        Me.txtObject.MaxLength = 255
        Me.txtObject.Name = "txtObject"
        Me.txtObject.Size = New System.Drawing.Size(358, 22)
        Me.txtObject.TabIndex = 0
        '
        'chisTemp
        '
        Me.chisTemp.AutoSize = True
        Me.chisTemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chisTemp.ForeColor = System.Drawing.Color.Black
        Me.chisTemp.Location = New System.Drawing.Point(10, 24)
        Me.chisTemp.Name = "chisTemp"
        Me.chisTemp.Size = New System.Drawing.Size(83, 17)
        Me.chisTemp.TabIndex = 13
        Me.chisTemp.Text = "Phiếu tạm"
        Me.chisTemp.UseVisualStyleBackColor = True
        Me.chisTemp.Visible = False
        '
        'chQuetThe
        '
        Me.chQuetThe.AutoSize = True
        Me.chQuetThe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chQuetThe.ForeColor = System.Drawing.Color.Black
        Me.chQuetThe.Location = New System.Drawing.Point(144, 37)
        Me.chQuetThe.Name = "chQuetThe"
        Me.chQuetThe.Size = New System.Drawing.Size(98, 17)
        Me.chQuetThe.TabIndex = 14
        Me.chQuetThe.Text = "Quét thẻ(F9)"
        Me.chQuetThe.UseVisualStyleBackColor = True
        Me.chQuetThe.Visible = False
        '
        'txtCard
        '
        Me.txtCard.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCard.Location = New System.Drawing.Point(256, 37)
        Me.txtCard.MaxLength = 50
        Me.txtCard.Name = "txtCard"
        Me.txtCard.ReadOnly = True
        Me.txtCard.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCard.Size = New System.Drawing.Size(132, 22)
        Me.txtCard.TabIndex = 3
        Me.txtCard.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Địa chỉ"
        '
        'txtCard2
        '
        Me.txtCard2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCard2.Location = New System.Drawing.Point(256, 37)
        Me.txtCard2.MaxLength = 50
        Me.txtCard2.Name = "txtCard2"
        Me.txtCard2.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCard2.Size = New System.Drawing.Size(132, 22)
        Me.txtCard2.TabIndex = 12
        Me.txtCard2.TabStop = False
        Me.txtCard2.Visible = False
        '
        'txtPhone
        '
        Appearance3.TextHAlignAsString = "Center"
        Me.txtPhone.Appearance = Appearance3
        Me.txtPhone.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPhone.Location = New System.Drawing.Point(545, 8)
        Me.txtPhone.MaxLength = 20
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPhone.Size = New System.Drawing.Size(157, 22)
        Me.txtPhone.TabIndex = 1
        '
        'dtOrderDate
        '
        Me.dtOrderDate.CustomFormat = "dd/MM/yyyy hh:mm tt"
        Me.dtOrderDate.Enabled = False
        Me.dtOrderDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtOrderDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtOrderDate.Location = New System.Drawing.Point(543, 33)
        Me.dtOrderDate.Name = "dtOrderDate"
        Me.dtOrderDate.Size = New System.Drawing.Size(159, 21)
        Me.dtOrderDate.TabIndex = 4
        Me.dtOrderDate.TabStop = False
        '
        'btnFindCard
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(217, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(217, Byte), Integer))
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.Image = My.Resources.Resources.view
        Me.btnFindCard.Appearance = Appearance4
        Me.btnFindCard.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnFindCard.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(242, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnFindCard.HotTrackAppearance = Appearance5
        Me.btnFindCard.Location = New System.Drawing.Point(387, 32)
        Me.btnFindCard.Name = "btnFindCard"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(242, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnFindCard.PressedAppearance = Appearance6
        Me.btnFindCard.Size = New System.Drawing.Size(27, 22)
        Me.btnFindCard.TabIndex = 11
        Me.btnFindCard.TabStop = False
        Me.btnFindCard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnFindCard.Visible = False
        '
        'lblThongtinThe
        '
        Me.lblThongtinThe.AutoSize = True
        Me.lblThongtinThe.BackColor = System.Drawing.Color.Transparent
        Me.lblThongtinThe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThongtinThe.ForeColor = System.Drawing.Color.Red
        Me.lblThongtinThe.Location = New System.Drawing.Point(141, 63)
        Me.lblThongtinThe.Name = "lblThongtinThe"
        Me.lblThongtinThe.Size = New System.Drawing.Size(71, 13)
        Me.lblThongtinThe.TabIndex = 10
        Me.lblThongtinThe.Text = "Thông tin thẻ"
        Me.lblThongtinThe.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(462, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Điện thoại(F8)"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl7.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(785, 82)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.MaxLength = 500
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(446, 82)
        Me.txtNote.TabIndex = 9
        Me.txtNote.Text = ""
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtCreator)
        Me.Panel5.Controls.Add(Me.txtDateCreate)
        Me.Panel5.Controls.Add(Me.txtDateEdit)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.txtEditor)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(446, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(339, 82)
        Me.Panel5.TabIndex = 8
        '
        'txtCreator
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance7
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCreator.Location = New System.Drawing.Point(71, 3)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(109, 22)
        Me.txtCreator.TabIndex = 1
        '
        'txtDateCreate
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance8
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDateCreate.Location = New System.Drawing.Point(183, 3)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(151, 22)
        Me.txtDateCreate.TabIndex = 3
        '
        'txtDateEdit
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance9
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDateEdit.Location = New System.Drawing.Point(183, 27)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(151, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(8, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Lập phiếu"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(9, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance10
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtEditor.Location = New System.Drawing.Point(71, 27)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(109, 22)
        Me.txtEditor.TabIndex = 5
        '
        'GridUnit
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance11
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.GridUnit.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(215, 35)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(167, 47)
        Me.GridUnit.TabIndex = 4
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'grid
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.FontData.SizeInPoints = 10.0!
        Me.grid.DisplayLayout.Appearance = Appearance13
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance14
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.RoyalBlue
        Appearance16.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance16
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance18
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance19
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]
        Appearance21.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance22
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(3, 3)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(770, 154)
        Me.grid.TabIndex = 15
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(671, 175)
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(928, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Đơn vị tính: VND"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelSearch
        '
        Me.PanelSearch.BackColor = System.Drawing.Color.Transparent
        Me.PanelSearch.Controls.Add(Me.txtBarcode)
        Me.PanelSearch.Controls.Add(Me.P_Store_Instock)
        Me.PanelSearch.Controls.Add(Me.btnAdd)
        Me.PanelSearch.Controls.Add(Me.Panel3)
        Me.PanelSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSearch.Location = New System.Drawing.Point(0, 105)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Size = New System.Drawing.Size(784, 47)
        Me.PanelSearch.TabIndex = 8
        '
        'txtBarcode
        '
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        Me.txtBarcode.Appearance = Appearance24
        Me.txtBarcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(100, 0)
        Me.txtBarcode.MaxLength = 50
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBarcode.Size = New System.Drawing.Size(491, 47)
        Me.txtBarcode.TabIndex = 26
        '
        'P_Store_Instock
        '
        Me.P_Store_Instock.Controls.Add(Me.P_DT)
        Me.P_Store_Instock.Controls.Add(Me.P_Store)
        Me.P_Store_Instock.Dock = System.Windows.Forms.DockStyle.Right
        Me.P_Store_Instock.Location = New System.Drawing.Point(591, 0)
        Me.P_Store_Instock.Name = "P_Store_Instock"
        Me.P_Store_Instock.Size = New System.Drawing.Size(148, 47)
        Me.P_Store_Instock.TabIndex = 1
        '
        'P_DT
        '
        Me.P_DT.Controls.Add(Me.lblton)
        Me.P_DT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_DT.Location = New System.Drawing.Point(0, 22)
        Me.P_DT.Name = "P_DT"
        Me.P_DT.Size = New System.Drawing.Size(148, 25)
        Me.P_DT.TabIndex = 19
        '
        'lblton
        '
        Appearance25.BackColor = System.Drawing.Color.LemonChiffon
        Appearance25.BorderColor = System.Drawing.Color.DarkGray
        Appearance25.ForeColor = System.Drawing.Color.Red
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblton.Appearance = Appearance25
        Me.lblton.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblton.Location = New System.Drawing.Point(0, 0)
        Me.lblton.Name = "lblton"
        Me.lblton.Size = New System.Drawing.Size(148, 25)
        Me.lblton.TabIndex = 14
        Me.lblton.Text = "Tồn : 0"
        '
        'P_Store
        '
        Me.P_Store.Controls.Add(Me.txtQuantity)
        Me.P_Store.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_Store.Location = New System.Drawing.Point(0, 0)
        Me.P_Store.Name = "P_Store"
        Me.P_Store.Size = New System.Drawing.Size(148, 22)
        Me.P_Store.TabIndex = 0
        '
        'txtQuantity
        '
        Appearance26.BorderColor = System.Drawing.Color.Red
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.txtQuantity.Appearance = Appearance26
        Me.txtQuantity.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.txtQuantity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQuantity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(0, 0)
        Me.txtQuantity.MaxLength = 6
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(148, 24)
        Me.txtQuantity.TabIndex = 11
        Me.txtQuantity.Text = "1"
        '
        'btnAdd
        '
        Appearance27.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance27.BackColor2 = System.Drawing.Color.White
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance27.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.Image = My.Resources.Resources.down
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance27
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Right
        Appearance28.BackColor = System.Drawing.Color.Yellow
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnAdd.HotTrackAppearance = Appearance28
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAdd.Location = New System.Drawing.Point(739, 0)
        Me.btnAdd.Name = "btnAdd"
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnAdd.PressedAppearance = Appearance29
        Me.btnAdd.Size = New System.Drawing.Size(45, 47)
        Me.btnAdd.TabIndex = 25
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.lblFindProduct)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 47)
        Me.Panel3.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "F5"
        '
        'lblFindProduct
        '
        Me.lblFindProduct.AutoSize = True
        Me.lblFindProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblFindProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFindProduct.Location = New System.Drawing.Point(9, 8)
        Me.lblFindProduct.Name = "lblFindProduct"
        Me.lblFindProduct.Size = New System.Drawing.Size(73, 13)
        Me.lblFindProduct.TabIndex = 8
        Me.lblFindProduct.TabStop = True
        Me.lblFindProduct.Text = "Hàng hóa(F1)"
        '
        'txtTotalDiscount
        '
        Me.txtTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.BackColor = System.Drawing.Color.LemonChiffon
        Appearance30.FontData.SizeInPoints = 15.0!
        Appearance30.ForeColor = System.Drawing.Color.DarkRed
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.txtTotalDiscount.Appearance = Appearance30
        Me.txtTotalDiscount.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalDiscount.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTotalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDiscount.Location = New System.Drawing.Point(149, 3)
        Me.txtTotalDiscount.MaxLength = 20
        Me.txtTotalDiscount.Name = "txtTotalDiscount"
        Me.txtTotalDiscount.ReadOnly = True
        Me.txtTotalDiscount.Size = New System.Drawing.Size(222, 34)
        Me.txtTotalDiscount.TabIndex = 89
        Me.txtTotalDiscount.TabStop = False
        Me.txtTotalDiscount.Text = "0"
        '
        'txtEndTotal
        '
        Me.txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.BackColor = System.Drawing.Color.Red
        Appearance31.FontData.BoldAsString = "False"
        Appearance31.FontData.SizeInPoints = 40.0!
        Appearance31.ForeColor = System.Drawing.Color.White
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.txtEndTotal.Appearance = Appearance31
        Me.txtEndTotal.BackColor = System.Drawing.Color.Red
        Me.txtEndTotal.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtEndTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTotal.Location = New System.Drawing.Point(377, 33)
        Me.txtEndTotal.MaxLength = 20
        Me.txtEndTotal.Name = "txtEndTotal"
        Me.txtEndTotal.ReadOnly = True
        Me.txtEndTotal.Size = New System.Drawing.Size(404, 79)
        Me.txtEndTotal.TabIndex = 90
        Me.txtEndTotal.TabStop = False
        Me.txtEndTotal.Text = "0"
        '
        'PTotal
        '
        Me.PTotal.BackColor = System.Drawing.Color.Transparent
        Me.PTotal.Controls.Add(Me.chDebt)
        Me.PTotal.Controls.Add(Me.txtPercent)
        Me.PTotal.Controls.Add(Me.lblDiem)
        Me.PTotal.Controls.Add(Me.txtEndTotal)
        Me.PTotal.Controls.Add(Me.txtTotalDiscount)
        Me.PTotal.Controls.Add(Me.Label20)
        Me.PTotal.Controls.Add(Me.Label18)
        Me.PTotal.Controls.Add(Me.txtTotalTax)
        Me.PTotal.Controls.Add(Me.txtMPercent)
        Me.PTotal.Controls.Add(Me.cboTax)
        Me.PTotal.Controls.Add(Me.Label7)
        Me.PTotal.Controls.Add(Me.Label48)
        Me.PTotal.Controls.Add(Me.Label19)
        Me.PTotal.Controls.Add(Me.Label49)
        Me.PTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PTotal.Location = New System.Drawing.Point(0, 338)
        Me.PTotal.Name = "PTotal"
        Me.PTotal.Size = New System.Drawing.Size(784, 118)
        Me.PTotal.TabIndex = 16
        '
        'chDebt
        '
        Me.chDebt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chDebt.AutoSize = True
        Me.chDebt.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDebt.Location = New System.Drawing.Point(675, 2)
        Me.chDebt.Name = "chDebt"
        Me.chDebt.Size = New System.Drawing.Size(99, 27)
        Me.chDebt.TabIndex = 92
        Me.chDebt.Text = "Công nợ"
        Me.chDebt.UseVisualStyleBackColor = True
        '
        'txtPercent
        '
        Me.txtPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BackColor = System.Drawing.Color.White
        Appearance32.FontData.SizeInPoints = 15.0!
        Appearance32.ForeColor = System.Drawing.Color.DarkRed
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.txtPercent.Appearance = Appearance32
        Me.txtPercent.BackColor = System.Drawing.Color.White
        Me.txtPercent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercent.Location = New System.Drawing.Point(149, 40)
        Me.txtPercent.MaxLength = 50
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.Size = New System.Drawing.Size(58, 34)
        Me.txtPercent.TabIndex = 0
        Me.txtPercent.Text = "0"
        '
        'lblDiem
        '
        Me.lblDiem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDiem.AutoSize = True
        Me.lblDiem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiem.ForeColor = System.Drawing.Color.DarkRed
        Me.lblDiem.Location = New System.Drawing.Point(61, 7)
        Me.lblDiem.Name = "lblDiem"
        Me.lblDiem.Size = New System.Drawing.Size(0, 13)
        Me.lblDiem.TabIndex = 91
        Me.lblDiem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(377, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 23)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "Tổng cộng"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(54, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 23)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Tiền hàng"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalTax
        '
        Me.txtTotalTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackColor = System.Drawing.Color.LemonChiffon
        Appearance33.FontData.SizeInPoints = 15.0!
        Appearance33.ForeColor = System.Drawing.Color.DarkRed
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.txtTotalTax.Appearance = Appearance33
        Me.txtTotalTax.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalTax.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTotalTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalTax.Location = New System.Drawing.Point(239, 78)
        Me.txtTotalTax.MaxLength = 50
        Me.txtTotalTax.Name = "txtTotalTax"
        Me.txtTotalTax.ReadOnly = True
        Me.txtTotalTax.Size = New System.Drawing.Size(132, 34)
        Me.txtTotalTax.TabIndex = 3
        Me.txtTotalTax.TabStop = False
        Me.txtTotalTax.Text = "0"
        '
        'txtMPercent
        '
        Me.txtMPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.FontData.SizeInPoints = 15.0!
        Appearance34.ForeColor = System.Drawing.Color.Maroon
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.txtMPercent.Appearance = Appearance34
        Me.txtMPercent.BackColor = System.Drawing.Color.White
        Me.txtMPercent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPercent.Location = New System.Drawing.Point(239, 40)
        Me.txtMPercent.MaxLength = 50
        Me.txtMPercent.Name = "txtMPercent"
        Me.txtMPercent.Size = New System.Drawing.Size(132, 34)
        Me.txtMPercent.TabIndex = 1
        Me.txtMPercent.Text = "0"
        '
        'cboTax
        '
        Me.cboTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.FontData.SizeInPoints = 15.0!
        Appearance35.ForeColor = System.Drawing.Color.DarkRed
        Appearance35.TextHAlignAsString = "Right"
        Me.cboTax.Appearance = Appearance35
        Me.cboTax.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboTax.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance36.FontData.SizeInPoints = 12.0!
        Appearance36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance36.TextHAlignAsString = "Right"
        Me.cboTax.ItemAppearance = Appearance36
        Me.cboTax.Location = New System.Drawing.Point(149, 78)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(58, 34)
        Me.cboTax.SyncWithCurrencyManager = False
        Me.cboTax.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(55, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 23)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Thuế VAT"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(210, 83)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 23)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "%"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(54, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 23)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Giảm giá"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(207, 44)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 23)
        Me.Label49.TabIndex = 14
        Me.Label49.Text = "%"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.P_Main)
        Me.Panel1.Controls.Add(Me.CollapsibleSplitter1)
        Me.Panel1.Controls.Add(Me.grpListPro)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1034, 530)
        Me.Panel1.TabIndex = 13
        '
        'P_Main
        '
        Me.P_Main.Controls.Add(Me.lblChuThich)
        Me.P_Main.Controls.Add(Me.TabControl1)
        Me.P_Main.Controls.Add(Me.PTotal)
        Me.P_Main.Controls.Add(Me.UltraGroupBox1)
        Me.P_Main.Controls.Add(Me.PanelSearch)
        Me.P_Main.Controls.Add(Me.UltraTabControl2)
        Me.P_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_Main.Location = New System.Drawing.Point(0, 0)
        Me.P_Main.Name = "P_Main"
        Me.P_Main.Size = New System.Drawing.Size(784, 507)
        Me.P_Main.TabIndex = 11
        '
        'lblChuThich
        '
        Me.lblChuThich.AutoSize = True
        Me.lblChuThich.Location = New System.Drawing.Point(199, 155)
        Me.lblChuThich.Name = "lblChuThich"
        Me.lblChuThich.Size = New System.Drawing.Size(167, 15)
        Me.lblChuThich.TabIndex = 93
        Me.lblChuThich.Text = "F11: Đơn vị tính | F12: Số lượng"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 152)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 186)
        Me.TabControl1.TabIndex = 21
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GridUnit)
        Me.TabPage1.Controls.Add(Me.grid)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(776, 160)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Hàng bán"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gridUnitKM)
        Me.TabPage2.Controls.Add(Me.GridService)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(781, 160)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Hàng khuyến mãi(F7)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gridUnitKM
        '
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.ForeColor = System.Drawing.Color.Navy
        Me.gridUnitKM.DisplayLayout.Appearance = Appearance37
        Me.gridUnitKM.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.gridUnitKM.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.gridUnitKM.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.gridUnitKM.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gridUnitKM.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.gridUnitKM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridUnitKM.Location = New System.Drawing.Point(280, 56)
        Me.gridUnitKM.Name = "gridUnitKM"
        Me.gridUnitKM.Size = New System.Drawing.Size(167, 47)
        Me.gridUnitKM.TabIndex = 17
        Me.gridUnitKM.Text = "UltraDropDown1"
        Me.gridUnitKM.Visible = False
        '
        'GridService
        '
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.FontData.SizeInPoints = 10.0!
        Me.GridService.DisplayLayout.Appearance = Appearance39
        Me.GridService.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance40
        Me.GridService.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridService.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridService.DisplayLayout.GroupByBox.Hidden = True
        Me.GridService.DisplayLayout.InterBandSpacing = 10
        Me.GridService.DisplayLayout.MaxColScrollRegions = 1
        Me.GridService.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridService.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.RoyalBlue
        Appearance42.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.White
        Me.GridService.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.GridService.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GridService.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridService.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Me.GridService.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Me.GridService.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridService.DisplayLayout.Override.FilterCellAppearanceActive = Appearance44
        Me.GridService.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridService.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridService.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridService.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridService.DisplayLayout.Override.FilterRowAppearance = Appearance45
        Me.GridService.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance46.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.TextHAlignAsString = "Left"
        Appearance46.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridService.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.GridService.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]
        Appearance47.BackColor = System.Drawing.Color.AliceBlue
        Me.GridService.DisplayLayout.Override.RowAlternateAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridService.DisplayLayout.Override.RowSelectorAppearance = Appearance48
        Me.GridService.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridService.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridService.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.ForeColor = System.Drawing.Color.Black
        Me.GridService.DisplayLayout.Override.SelectedRowAppearance = Appearance49
        Me.GridService.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridService.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridService.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridService.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridService.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridService.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridService.Location = New System.Drawing.Point(3, 3)
        Me.GridService.Name = "GridService"
        Me.GridService.Size = New System.Drawing.Size(775, 154)
        Me.GridService.TabIndex = 16
        '
        'UltraGroupBox1
        '
        Appearance50.BorderColor = System.Drawing.Color.Navy
        Me.UltraGroupBox1.Appearance = Appearance50
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox1.Controls.Add(Me.btnSavePrint)
        Me.UltraGroupBox1.Controls.Add(Me.btnFirst)
        Me.UltraGroupBox1.Controls.Add(Me.btnLast)
        Me.UltraGroupBox1.Controls.Add(Me.btnNext)
        Me.UltraGroupBox1.Controls.Add(Me.btnPre)
        Me.UltraGroupBox1.Controls.Add(Me.btnClose)
        Me.UltraGroupBox1.Controls.Add(Me.btnOrderTempList)
        Me.UltraGroupBox1.Controls.Add(Me.btnPayment)
        Me.UltraGroupBox1.Controls.Add(Me.btnSaveTemp)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance51.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox1.HeaderAppearance = Appearance51
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 456)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(784, 51)
        Me.UltraGroupBox1.TabIndex = 20
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnSavePrint
        '
        Me.btnSavePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance52.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance52.BorderColor2 = System.Drawing.Color.Transparent
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.Image = My.Resources.Resources.Luu
        Me.btnSavePrint.Appearance = Appearance52
        Me.btnSavePrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnSavePrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSavePrint.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance53.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btnSavePrint.HotTrackAppearance = Appearance53
        Me.btnSavePrint.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSavePrint.Location = New System.Drawing.Point(108, 6)
        Me.btnSavePrint.Name = "btnSavePrint"
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance54.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btnSavePrint.PressedAppearance = Appearance54
        Me.btnSavePrint.Size = New System.Drawing.Size(120, 42)
        Me.btnSavePrint.TabIndex = 24
        Me.btnSavePrint.Text = "Lưu - In " + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "F3"
        Me.btnSavePrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSavePrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFirst
        '
        Appearance55.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance55.BackColor2 = System.Drawing.Color.White
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance55.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.Black
        Appearance55.Image = My.Resources.Resources.navigate_beginning
        Appearance55.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btnFirst.Appearance = Appearance55
        Me.btnFirst.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnFirst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFirst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance56.BackColor = System.Drawing.Color.Yellow
        Appearance56.BackColor2 = System.Drawing.Color.White
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnFirst.HotTrackAppearance = Appearance56
        Me.btnFirst.Location = New System.Drawing.Point(4, 6)
        Me.btnFirst.Name = "btnFirst"
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.White
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnFirst.PressedAppearance = Appearance57
        Me.btnFirst.Size = New System.Drawing.Size(22, 42)
        Me.btnFirst.TabIndex = 26
        Me.btnFirst.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFirst.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnFirst.Visible = False
        '
        'btnLast
        '
        Appearance58.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance58.BackColor2 = System.Drawing.Color.White
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance58.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.ForeColor = System.Drawing.Color.Black
        Appearance58.Image = My.Resources.Resources.navigate_end
        Appearance58.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btnLast.Appearance = Appearance58
        Me.btnLast.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnLast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLast.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance59.BackColor = System.Drawing.Color.Yellow
        Appearance59.BackColor2 = System.Drawing.Color.White
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnLast.HotTrackAppearance = Appearance59
        Me.btnLast.Location = New System.Drawing.Point(76, 6)
        Me.btnLast.Name = "btnLast"
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnLast.PressedAppearance = Appearance60
        Me.btnLast.Size = New System.Drawing.Size(22, 42)
        Me.btnLast.TabIndex = 25
        Me.btnLast.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnLast.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnLast.Visible = False
        '
        'btnNext
        '
        Appearance61.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance61.BackColor2 = System.Drawing.Color.White
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance61.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.ForeColor = System.Drawing.Color.Black
        Appearance61.Image = My.Resources.Resources.navigate_right
        Appearance61.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btnNext.Appearance = Appearance61
        Me.btnNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance62.BackColor = System.Drawing.Color.Yellow
        Appearance62.BackColor2 = System.Drawing.Color.White
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnNext.HotTrackAppearance = Appearance62
        Me.btnNext.Location = New System.Drawing.Point(52, 6)
        Me.btnNext.Name = "btnNext"
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.White
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnNext.PressedAppearance = Appearance63
        Me.btnNext.Size = New System.Drawing.Size(22, 42)
        Me.btnNext.TabIndex = 23
        Me.btnNext.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnNext.Visible = False
        '
        'btnPre
        '
        Appearance64.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance64.BackColor2 = System.Drawing.Color.White
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance64.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.ForeColor = System.Drawing.Color.Black
        Appearance64.Image = My.Resources.Resources.navigate_left
        Appearance64.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btnPre.Appearance = Appearance64
        Me.btnPre.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnPre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance65.BackColor = System.Drawing.Color.Yellow
        Appearance65.BackColor2 = System.Drawing.Color.White
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnPre.HotTrackAppearance = Appearance65
        Me.btnPre.Location = New System.Drawing.Point(28, 6)
        Me.btnPre.Name = "btnPre"
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance66.BackColor2 = System.Drawing.Color.White
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnPre.PressedAppearance = Appearance66
        Me.btnPre.Size = New System.Drawing.Size(22, 42)
        Me.btnPre.TabIndex = 23
        Me.btnPre.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPre.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnPre.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance67.BorderColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance67.BorderColor2 = System.Drawing.Color.Transparent
        Appearance67.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.Image = My.Resources.Resources.cancl_32
        Me.btnClose.Appearance = Appearance67
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance68.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnClose.HotTrackAppearance = Appearance68
        Me.btnClose.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnClose.Location = New System.Drawing.Point(675, 6)
        Me.btnClose.Name = "btnClose"
        Appearance69.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance69.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnClose.PressedAppearance = Appearance69
        Me.btnClose.Size = New System.Drawing.Size(99, 42)
        Me.btnClose.TabIndex = 22
        Me.btnClose.Text = "Thoát ESC"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOrderTempList
        '
        Me.btnOrderTempList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(217, Byte), Integer))
        Appearance70.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(217, Byte), Integer))
        Appearance70.BorderColor2 = System.Drawing.Color.Transparent
        Appearance70.FontData.BoldAsString = "True"
        Appearance70.Image = My.Resources.Resources.Danh_Muc32
        Me.btnOrderTempList.Appearance = Appearance70
        Me.btnOrderTempList.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnOrderTempList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOrderTempList.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(242, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnOrderTempList.HotTrackAppearance = Appearance71
        Me.btnOrderTempList.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnOrderTempList.Location = New System.Drawing.Point(383, 6)
        Me.btnOrderTempList.Name = "btnOrderTempList"
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(242, Byte), Integer))
        Appearance72.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnOrderTempList.PressedAppearance = Appearance72
        Me.btnOrderTempList.Size = New System.Drawing.Size(158, 42)
        Me.btnOrderTempList.TabIndex = 21
        Me.btnOrderTempList.Text = "Ds phiếu tạm " + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "F10"
        Me.btnOrderTempList.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOrderTempList.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPayment
        '
        Me.btnPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance73.BorderColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance73.BorderColor2 = System.Drawing.Color.Transparent
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.Image = My.Resources.Resources.Luu_Thoat
        Me.btnPayment.Appearance = Appearance73
        Me.btnPayment.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnPayment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPayment.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance74.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.btnPayment.HotTrackAppearance = Appearance74
        Me.btnPayment.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnPayment.Location = New System.Drawing.Point(234, 6)
        Me.btnPayment.Name = "btnPayment"
        Appearance75.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance75.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.btnPayment.PressedAppearance = Appearance75
        Me.btnPayment.Size = New System.Drawing.Size(143, 42)
        Me.btnPayment.TabIndex = 19
        Me.btnPayment.Text = "Thanh toán F2"
        Me.btnPayment.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSaveTemp
        '
        Me.btnSaveTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance76.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance76.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance76.BorderColor2 = System.Drawing.Color.Transparent
        Appearance76.FontData.BoldAsString = "True"
        Appearance76.Image = My.Resources.Resources.Luu
        Me.btnSaveTemp.Appearance = Appearance76
        Me.btnSaveTemp.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.btnSaveTemp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveTemp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btnSaveTemp.HotTrackAppearance = Appearance77
        Me.btnSaveTemp.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSaveTemp.Location = New System.Drawing.Point(547, 6)
        Me.btnSaveTemp.Name = "btnSaveTemp"
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance78.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btnSaveTemp.PressedAppearance = Appearance78
        Me.btnSaveTemp.Size = New System.Drawing.Size(122, 42)
        Me.btnSaveTemp.TabIndex = 20
        Me.btnSaveTemp.Text = "Lưu tạm F4"
        Me.btnSaveTemp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSaveTemp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl2
        '
        Appearance79.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance79
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Appearance80.FontData.BoldAsString = "True"
        Me.UltraTabControl2.SelectedTabAppearance = Appearance80
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(784, 105)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl2.TabIndex = 0
        UltraTab1.Key = "001"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Thông tin phiếu xuất"
        UltraTab2.Key = "003"
        UltraTab2.TabPage = Me.UltraTabPageControl7
        UltraTab2.Text = "Ghi chú - Theo dõi"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(780, 82)
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.grpListPro
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(784, 0)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 36
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'grpListPro
        '
        Me.grpListPro.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.grpListPro.Controls.Add(Me.GridProduct)
        Me.grpListPro.Controls.Add(Me.pFilter)
        Me.grpListPro.Controls.Add(Me.pOption)
        Me.grpListPro.Controls.Add(Me.cboGroup)
        Me.grpListPro.Controls.Add(Me.Label4)
        Me.grpListPro.Controls.Add(Me.cboStore)
        Me.grpListPro.Controls.Add(Me.Label10)
        Me.grpListPro.Dock = System.Windows.Forms.DockStyle.Right
        Appearance81.FontData.BoldAsString = "True"
        Me.grpListPro.HeaderAppearance = Appearance81
        Me.grpListPro.Location = New System.Drawing.Point(792, 0)
        Me.grpListPro.Name = "grpListPro"
        Me.grpListPro.Size = New System.Drawing.Size(242, 507)
        Me.grpListPro.TabIndex = 12
        '
        'GridProduct
        '
        Appearance82.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance82
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance83.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance83
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.Color.RoyalBlue
        Appearance85.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance85.FontData.BoldAsString = "True"
        Appearance85.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance85
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance86.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.FontData.SizeInPoints = 14.0!
        Me.GridProduct.DisplayLayout.Override.FilterCellAppearance = Appearance87
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance88
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance89.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance89.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance89.FontData.BoldAsString = "True"
        Appearance89.TextHAlignAsString = "Left"
        Appearance89.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance90.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance91
        Me.GridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance92.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance92
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Location = New System.Drawing.Point(1, 146)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(240, 360)
        Me.GridProduct.TabIndex = 3
        '
        'pFilter
        '
        Me.pFilter.Controls.Add(Me.txtFind1)
        Me.pFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pFilter.Location = New System.Drawing.Point(1, 114)
        Me.pFilter.Name = "pFilter"
        Me.pFilter.Size = New System.Drawing.Size(240, 32)
        Me.pFilter.TabIndex = 2
        '
        'txtFind1
        '
        Me.txtFind1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtFind1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFind1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind1.Location = New System.Drawing.Point(0, 0)
        Me.txtFind1.MaxLength = 255
        Me.txtFind1.Name = "txtFind1"
        Me.txtFind1.Size = New System.Drawing.Size(240, 29)
        Me.txtFind1.TabIndex = 10
        '
        'pOption
        '
        Me.pOption.Controls.Add(Me.Label1)
        Me.pOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pOption.Location = New System.Drawing.Point(1, 86)
        Me.pOption.Name = "pOption"
        Me.pOption.Size = New System.Drawing.Size(240, 28)
        Me.pOption.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ctr+F"
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance93
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance94.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance94
        Appearance95.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance95
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance96.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance96.BackColor2 = System.Drawing.SystemColors.Control
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance96
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance97
        Appearance98.BackColor = System.Drawing.SystemColors.Highlight
        Appearance98.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance98
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance99
        Appearance100.BorderColor = System.Drawing.Color.Silver
        Appearance100.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance100
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance101.BackColor = System.Drawing.SystemColors.Control
        Appearance101.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance101.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance101.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance101
        Appearance102.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance102
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance103
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance104.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance104
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.Location = New System.Drawing.Point(1, 56)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(240, 30)
        Me.cboGroup.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Nhóm hàng"
        '
        'cboStore
        '
        Me.cboStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance105.BackColor = System.Drawing.SystemColors.Window
        Appearance105.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore.DisplayLayout.Appearance = Appearance105
        Me.cboStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Me.cboStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance106.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance106.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance106.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.GroupByBox.Appearance = Appearance106
        Appearance107.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance107
        Me.cboStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance108.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance108.BackColor2 = System.Drawing.SystemColors.Control
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance108.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance108
        Me.cboStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance109.BackColor = System.Drawing.SystemColors.Window
        Appearance109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore.DisplayLayout.Override.ActiveCellAppearance = Appearance109
        Appearance110.BackColor = System.Drawing.SystemColors.Highlight
        Appearance110.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore.DisplayLayout.Override.ActiveRowAppearance = Appearance110
        Me.cboStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance111.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.CardAreaAppearance = Appearance111
        Appearance112.BorderColor = System.Drawing.Color.Silver
        Appearance112.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore.DisplayLayout.Override.CellAppearance = Appearance112
        Me.cboStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStore.DisplayLayout.Override.CellPadding = 0
        Appearance113.BackColor = System.Drawing.SystemColors.Control
        Appearance113.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance113.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance113.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.GroupByRowAppearance = Appearance113
        Appearance114.TextHAlignAsString = "Left"
        Me.cboStore.DisplayLayout.Override.HeaderAppearance = Appearance114
        Me.cboStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Appearance115.BorderColor = System.Drawing.Color.Silver
        Me.cboStore.DisplayLayout.Override.RowAppearance = Appearance115
        Me.cboStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance116.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance116
        Me.cboStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboStore.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStore.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStore.Location = New System.Drawing.Point(1, 13)
        Me.cboStore.Name = "cboStore"
        Me.cboStore.Size = New System.Drawing.Size(240, 30)
        Me.cboStore.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Kho hàng"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBottom1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 507)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1034, 23)
        Me.Panel2.TabIndex = 4
        '
        'GroupBottom1
        '
        Me.GroupBottom1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.GroupBottom1.Controls.Add(Me.Label12)
        Me.GroupBottom1.Controls.Add(Me.GroupBottom2)
        Me.GroupBottom1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBottom1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.RightInsideBorder
        Me.GroupBottom1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBottom1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBottom1.Name = "GroupBottom1"
        Me.GroupBottom1.Size = New System.Drawing.Size(1034, 23)
        Me.GroupBottom1.TabIndex = 0
        Me.GroupBottom1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'GroupBottom2
        '
        Appearance117.BackColor = System.Drawing.Color.Transparent
        Appearance117.BackColor2 = System.Drawing.Color.Transparent
        Appearance117.ForeColor = System.Drawing.Color.Red
        Appearance117.TextHAlignAsString = "Right"
        Appearance117.TextVAlignAsString = "Middle"
        Me.GroupBottom2.Appearance = Appearance117
        Me.GroupBottom2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.GroupBottom2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GroupBottom2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom2.ForeColor = System.Drawing.Color.Red
        Me.GroupBottom2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.RightInsideBorder
        Me.GroupBottom2.Location = New System.Drawing.Point(383, 1)
        Me.GroupBottom2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBottom2.Name = "GroupBottom2"
        Me.GroupBottom2.Size = New System.Drawing.Size(343, 23)
        Me.GroupBottom2.TabIndex = 1
        Me.GroupBottom2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblTitle
        '
        Appearance118.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance118.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance118.FontData.BoldAsString = "True"
        Appearance118.FontData.SizeInPoints = 14.0!
        Appearance118.Image = My.Resources.Resources.THUCHI32
        Appearance118.TextHAlignAsString = "Left"
        Appearance118.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance118
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1034, 46)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "PHIẾU BÁN HÀNG"
        '
        'PanelTitle
        '
        Me.PanelTitle.BackColor = System.Drawing.Color.Transparent
        Me.PanelTitle.Controls.Add(Me.lblTitle)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(1034, 46)
        Me.PanelTitle.TabIndex = 14
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(671, 104)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(671, 196)
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(200, 110)
        Me.UltraGroupBox2.TabIndex = 0
        '
        'ctMenuProduct
        '
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_AddNew, Me.T_ViewImage, Me.T_AddImage})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(183, 114)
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
        'T_ViewImage
        '
        Me.T_ViewImage.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewImage.Image = My.Resources.Resources.CapNhapGiaHH
        Me.T_ViewImage.Name = "T_ViewImage"
        Me.T_ViewImage.Size = New System.Drawing.Size(182, 22)
        Me.T_ViewImage.Text = "Xem hình"
        '
        'T_AddImage
        '
        Me.T_AddImage.ForeColor = System.Drawing.Color.Navy
        Me.T_AddImage.Image = My.Resources.Resources.add
        Me.T_AddImage.Name = "T_AddImage"
        Me.T_AddImage.Size = New System.Drawing.Size(182, 22)
        Me.T_AddImage.Text = "Thêm hình"
        '
        'frmNewOrderPOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1034, 576)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1050, 614)
        Me.Name = "frmNewOrderPOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmNewOrder"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.txtCardNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSearch.ResumeLayout(False)
        Me.PanelSearch.PerformLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Store_Instock.ResumeLayout(False)
        Me.P_DT.ResumeLayout(False)
        Me.P_Store.ResumeLayout(False)
        Me.P_Store.PerformLayout()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PTotal.ResumeLayout(False)
        Me.PTotal.PerformLayout()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.P_Main.ResumeLayout(False)
        Me.P_Main.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.gridUnitKM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.grpListPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpListPro.ResumeLayout(False)
        Me.grpListPro.PerformLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFilter.ResumeLayout(False)
        Me.pFilter.PerformLayout()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pOption.ResumeLayout(False)
        Me.pOption.PerformLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBottom1.ResumeLayout(False)
        Me.GroupBottom1.PerformLayout()
        CType(Me.GroupBottom2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuProduct.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
