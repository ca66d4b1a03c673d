Partial Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtCardNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label27 = New System.Windows.Forms.Label
        Me.dtImportDate = New System.Windows.Forms.DateTimePicker
        Me.lblStore1 = New System.Windows.Forms.Label
        Me.cboStore1 = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LinkGroupObject = New System.Windows.Forms.LinkLabel
        Me.CboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtSymbolInvoice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboContact = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboOrder = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.chSelectOrder = New System.Windows.Forms.CheckBox
        Me.dtDate = New System.Windows.Forms.DateTimePicker
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LinkEmployee = New System.Windows.Forms.LinkLabel
        Me.LinkObject = New System.Windows.Forms.LinkLabel
        Me.txtInvoice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNote = New System.Windows.Forms.RichTextBox
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtPurchaseIDchar = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.frmNewOrderReturns_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.grbProductDetail = New Infragistics.Win.Misc.UltraGroupBox
        Me.gridStore = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelSearch = New System.Windows.Forms.Panel
        Me.txtBarcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblton = New Infragistics.Win.Misc.UltraLabel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.cboPrice = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbProduct = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkNoFilterProduct = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.chkIsDebt = New System.Windows.Forms.CheckBox
        Me.PanelPayMent = New System.Windows.Forms.Panel
        Me.lblExchangeVND = New System.Windows.Forms.Label
        Me.txtExchangeVND = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txttienTTCK = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboCurrCK = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtCongno = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtMathe = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhicathe = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboloaithe = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cbotaikhoan = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.chCathe = New System.Windows.Forms.CheckBox
        Me.chChuyenkhoan = New System.Windows.Forms.CheckBox
        Me.txtchuyenkhoan = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.chTienmat = New System.Windows.Forms.CheckBox
        Me.txtThanhtoan = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboCurrTM = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtTienmat = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelCurEndTotal = New System.Windows.Forms.Label
        Me.LabelCurPercent = New System.Windows.Forms.Label
        Me.LabelCurTax = New System.Windows.Forms.Label
        Me.LabelCurTotalDiscount = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.cboTax = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTotalTax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTotalDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.GroupListProduct = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.txtFind2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtFind1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboStore = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lbStore = New System.Windows.Forms.Label
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GroupBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.Ch2 = New System.Windows.Forms.CheckBox
        Me.LabelCount = New Infragistics.Win.Misc.UltraLabel
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.ctMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ViewImage = New System.Windows.Forms.ToolStripMenuItem
        Me.T_AddImage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.txtCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSymbolInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtPurchaseIDchar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmNewOrderReturns_Fill_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProductDetail.SuspendLayout()
        CType(Me.gridStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSearch.SuspendLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelPayMent.SuspendLayout()
        CType(Me.txtExchangeVND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttienTTCK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCongno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMathe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhicathe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtchuyenkhoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTienmat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupListProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupListProduct.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom.SuspendLayout()
        Me.ctMenuProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.txtCardNo)
        Me.UltraTabPageControl5.Controls.Add(Me.Label27)
        Me.UltraTabPageControl5.Controls.Add(Me.dtImportDate)
        Me.UltraTabPageControl5.Controls.Add(Me.lblStore1)
        Me.UltraTabPageControl5.Controls.Add(Me.cboStore1)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkGroupObject)
        Me.UltraTabPageControl5.Controls.Add(Me.CboObjectGroup)
        Me.UltraTabPageControl5.Controls.Add(Me.txtSymbolInvoice)
        Me.UltraTabPageControl5.Controls.Add(Me.cboContact)
        Me.UltraTabPageControl5.Controls.Add(Me.Label15)
        Me.UltraTabPageControl5.Controls.Add(Me.Label14)
        Me.UltraTabPageControl5.Controls.Add(Me.Label13)
        Me.UltraTabPageControl5.Controls.Add(Me.cboOrder)
        Me.UltraTabPageControl5.Controls.Add(Me.chSelectOrder)
        Me.UltraTabPageControl5.Controls.Add(Me.dtDate)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtInvoice)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtSID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtIDSort)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label7)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.Label6)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(876, 132)
        '
        'txtCardNo
        '
        Me.txtCardNo.Location = New System.Drawing.Point(488, 29)
        Me.txtCardNo.MaxLength = 50
        Me.txtCardNo.Name = "txtCardNo"
        Me.txtCardNo.Size = New System.Drawing.Size(159, 22)
        Me.txtCardNo.TabIndex = 40
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(428, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 13)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Mã thẻ"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtImportDate
        '
        Me.dtImportDate.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtImportDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtImportDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtImportDate.Location = New System.Drawing.Point(280, 5)
        Me.dtImportDate.Name = "dtImportDate"
        Me.dtImportDate.Size = New System.Drawing.Size(137, 22)
        Me.dtImportDate.TabIndex = 4
        '
        'lblStore1
        '
        Me.lblStore1.AutoSize = True
        Me.lblStore1.BackColor = System.Drawing.Color.Transparent
        Me.lblStore1.Location = New System.Drawing.Point(428, 31)
        Me.lblStore1.Name = "lblStore1"
        Me.lblStore1.Size = New System.Drawing.Size(25, 13)
        Me.lblStore1.TabIndex = 12
        Me.lblStore1.Text = "Kho"
        Me.lblStore1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStore1.Visible = False
        '
        'cboStore1
        '
        Me.cboStore1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore1.DisplayLayout.Appearance = Appearance77
        Me.cboStore1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand11.ColHeadersVisible = False
        Me.cboStore1.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.cboStore1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance78.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance78.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance78.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.GroupByBox.Appearance = Appearance78
        Appearance79.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance79
        Me.cboStore1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance80.BackColor2 = System.Drawing.SystemColors.Control
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore1.DisplayLayout.GroupByBox.PromptAppearance = Appearance80
        Me.cboStore1.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore1.DisplayLayout.Override.ActiveCellAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.SystemColors.Highlight
        Appearance82.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore1.DisplayLayout.Override.ActiveRowAppearance = Appearance82
        Me.cboStore1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.Override.CardAreaAppearance = Appearance83
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Appearance84.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore1.DisplayLayout.Override.CellAppearance = Appearance84
        Me.cboStore1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboStore1.DisplayLayout.Override.CellPadding = 0
        Appearance85.BackColor = System.Drawing.SystemColors.Control
        Appearance85.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance85.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance85.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.Override.GroupByRowAppearance = Appearance85
        Appearance86.TextHAlignAsString = "Left"
        Me.cboStore1.DisplayLayout.Override.HeaderAppearance = Appearance86
        Me.cboStore1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Me.cboStore1.DisplayLayout.Override.RowAppearance = Appearance87
        Me.cboStore1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance88
        Me.cboStore1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboStore1.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStore1.Location = New System.Drawing.Point(488, 29)
        Me.cboStore1.Name = "cboStore1"
        Me.cboStore1.Size = New System.Drawing.Size(255, 23)
        Me.cboStore1.TabIndex = 13
        Me.cboStore1.Visible = False
        '
        'LinkGroupObject
        '
        Me.LinkGroupObject.AutoSize = True
        Me.LinkGroupObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkGroupObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroupObject.Location = New System.Drawing.Point(8, 32)
        Me.LinkGroupObject.Name = "LinkGroupObject"
        Me.LinkGroupObject.Size = New System.Drawing.Size(82, 13)
        Me.LinkGroupObject.TabIndex = 10
        Me.LinkGroupObject.TabStop = True
        Me.LinkGroupObject.Text = "Nhóm khách (*)"
        '
        'CboObjectGroup
        '
        Me.CboObjectGroup.AutoEdit = False
        Me.CboObjectGroup.AutoSize = False
        Me.CboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboObjectGroup.DisplayLayout.Appearance = Appearance89
        Me.CboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand12.ColHeadersVisible = False
        Me.CboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.CboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance71.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance71.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance71
        Appearance72.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance72
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance73.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance73.BackColor2 = System.Drawing.SystemColors.Control
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance73.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance73
        Me.CboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.CboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Appearance74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance74
        Appearance75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance75.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance75
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance76
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Appearance90.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance90
        Me.CboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.CboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance91.BackColor = System.Drawing.SystemColors.Control
        Appearance91.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance91.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance91.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance91
        Appearance92.TextHAlignAsString = "Left"
        Me.CboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance92
        Me.CboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Me.CboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance93
        Me.CboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance94.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance94
        Me.CboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboObjectGroup.Location = New System.Drawing.Point(95, 30)
        Me.CboObjectGroup.Name = "CboObjectGroup"
        Me.CboObjectGroup.Size = New System.Drawing.Size(324, 22)
        Me.CboObjectGroup.TabIndex = 11
        '
        'txtSymbolInvoice
        '
        Appearance95.BackColor = System.Drawing.Color.White
        Appearance95.FontData.BoldAsString = "True"
        Appearance95.TextHAlignAsString = "Right"
        Me.txtSymbolInvoice.Appearance = Appearance95
        Me.txtSymbolInvoice.BackColor = System.Drawing.Color.White
        Me.txtSymbolInvoice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymbolInvoice.Location = New System.Drawing.Point(624, 5)
        Me.txtSymbolInvoice.MaxLength = 50
        Me.txtSymbolInvoice.Name = "txtSymbolInvoice"
        Me.txtSymbolInvoice.Size = New System.Drawing.Size(119, 22)
        Me.txtSymbolInvoice.TabIndex = 8
        '
        'cboContact
        '
        Me.cboContact.AutoSize = False
        Me.cboContact.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboContact.DisplayLayout.Appearance = Appearance96
        Me.cboContact.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand13.ColHeadersVisible = False
        Me.cboContact.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Me.cboContact.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboContact.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance98.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance98.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance98.BorderColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.GroupByBox.Appearance = Appearance98
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboContact.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance99
        Me.cboContact.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance100.BackColor2 = System.Drawing.SystemColors.Control
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboContact.DisplayLayout.GroupByBox.PromptAppearance = Appearance100
        Me.cboContact.DisplayLayout.MaxColScrollRegions = 1
        Me.cboContact.DisplayLayout.MaxRowScrollRegions = 1
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Appearance101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboContact.DisplayLayout.Override.ActiveCellAppearance = Appearance101
        Appearance102.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance102.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboContact.DisplayLayout.Override.ActiveRowAppearance = Appearance102
        Me.cboContact.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboContact.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.Override.CardAreaAppearance = Appearance103
        Appearance104.BorderColor = System.Drawing.Color.Silver
        Appearance104.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboContact.DisplayLayout.Override.CellAppearance = Appearance104
        Me.cboContact.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboContact.DisplayLayout.Override.CellPadding = 0
        Appearance105.BackColor = System.Drawing.SystemColors.Control
        Appearance105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance105.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance105.BorderColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.Override.GroupByRowAppearance = Appearance105
        Appearance106.TextHAlignAsString = "Left"
        Me.cboContact.DisplayLayout.Override.HeaderAppearance = Appearance106
        Me.cboContact.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboContact.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.BorderColor = System.Drawing.Color.Silver
        Me.cboContact.DisplayLayout.Override.RowAppearance = Appearance107
        Me.cboContact.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboContact.DisplayLayout.Override.TemplateAddRowAppearance = Appearance108
        Me.cboContact.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboContact.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboContact.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboContact.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboContact.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboContact.Location = New System.Drawing.Point(488, 54)
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(255, 22)
        Me.cboContact.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(562, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Kí hiệu HĐ"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(429, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Số HĐ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(428, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Liên hệ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOrder
        '
        Appearance109.BackColor = System.Drawing.Color.White
        Me.cboOrder.Appearance = Appearance109
        Me.cboOrder.AutoSize = False
        Me.cboOrder.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Appearance110.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboOrder.DisplayLayout.Appearance = Appearance110
        Me.cboOrder.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand14.ColHeadersVisible = False
        Me.cboOrder.DisplayLayout.BandsSerializer.Add(UltraGridBand14)
        Me.cboOrder.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOrder.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance112.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance112.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance112.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOrder.DisplayLayout.GroupByBox.Appearance = Appearance112
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOrder.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance113
        Me.cboOrder.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance114.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance114.BackColor2 = System.Drawing.SystemColors.Control
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance114.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOrder.DisplayLayout.GroupByBox.PromptAppearance = Appearance114
        Me.cboOrder.DisplayLayout.MaxColScrollRegions = 1
        Me.cboOrder.DisplayLayout.MaxRowScrollRegions = 1
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Appearance115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboOrder.DisplayLayout.Override.ActiveCellAppearance = Appearance115
        Appearance116.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance116.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboOrder.DisplayLayout.Override.ActiveRowAppearance = Appearance116
        Me.cboOrder.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboOrder.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Me.cboOrder.DisplayLayout.Override.CardAreaAppearance = Appearance117
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Appearance118.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboOrder.DisplayLayout.Override.CellAppearance = Appearance118
        Me.cboOrder.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboOrder.DisplayLayout.Override.CellPadding = 0
        Appearance119.BackColor = System.Drawing.SystemColors.Control
        Appearance119.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance119.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOrder.DisplayLayout.Override.GroupByRowAppearance = Appearance119
        Appearance120.TextHAlignAsString = "Left"
        Me.cboOrder.DisplayLayout.Override.HeaderAppearance = Appearance120
        Me.cboOrder.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboOrder.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Appearance121.BorderColor = System.Drawing.Color.Silver
        Me.cboOrder.DisplayLayout.Override.RowAppearance = Appearance121
        Me.cboOrder.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance122.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboOrder.DisplayLayout.Override.TemplateAddRowAppearance = Appearance122
        Me.cboOrder.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboOrder.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboOrder.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboOrder.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboOrder.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboOrder.Enabled = False
        Me.cboOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOrder.Location = New System.Drawing.Point(421, 103)
        Me.cboOrder.Name = "cboOrder"
        Me.cboOrder.Size = New System.Drawing.Size(173, 22)
        Me.cboOrder.TabIndex = 24
        '
        'chSelectOrder
        '
        Me.chSelectOrder.AutoSize = True
        Me.chSelectOrder.BackColor = System.Drawing.Color.Transparent
        Me.chSelectOrder.Location = New System.Drawing.Point(296, 105)
        Me.chSelectOrder.Name = "chSelectOrder"
        Me.chSelectOrder.Size = New System.Drawing.Size(123, 17)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
