Partial Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label17 = New System.Windows.Forms.Label
        Me.lnkGetHQ = New System.Windows.Forms.LinkLabel
        Me.LinkGroupObject = New System.Windows.Forms.LinkLabel
        Me.CboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboObjectID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.chkinspect = New System.Windows.Forms.CheckBox
        Me.LinkEmployee = New System.Windows.Forms.LinkLabel
        Me.LinkObject = New System.Windows.Forms.LinkLabel
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label47 = New System.Windows.Forms.Label
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.LinkPaymentTerm = New System.Windows.Forms.LinkLabel
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.chFinish = New System.Windows.Forms.CheckBox
        Me.txtChar = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboPaymentTerm = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.dtOrderDate = New System.Windows.Forms.DateTimePicker
        Me.cboContact = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnCopy2 = New Infragistics.Win.Misc.UltraButton
        Me.txtDeliverableAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPayableAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnCopy1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.RProduct = New System.Windows.Forms.RadioButton
        Me.RNumber = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNote = New System.Windows.Forms.RichTextBox
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtQuoteIDchar = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtQuoteID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSIDFromHQ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grbProductDetail = New Infragistics.Win.Misc.UltraGroupBox
        Me.grdStore = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.txtdatcoc = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelCount = New Infragistics.Win.Misc.UltraLabel
        Me.LabelCurEndTotal = New System.Windows.Forms.Label
        Me.LabelCurPercent = New System.Windows.Forms.Label
        Me.LabelCurTax = New System.Windows.Forms.Label
        Me.LabelCurTotalDiscount = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.cboTax = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTotalTax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPercent = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTotalDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PanelSearch = New System.Windows.Forms.Panel
        Me.txtBarcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.cboPrice = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblton = New Infragistics.Win.Misc.UltraLabel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbProduct = New System.Windows.Forms.Label
        Me.GroupDetail = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkNoFilterProduct = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter
        Me.GroupListProduct = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.txtFind2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtFind1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblPriceNearest = New Infragistics.Win.Misc.UltraLabel
        Me.Ch2 = New System.Windows.Forms.CheckBox
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ctMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_AddImage = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ViewImage = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjectID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtQuoteIDchar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSIDFromHQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProductDetail.SuspendLayout()
        CType(Me.grdStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSearch.SuspendLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.GroupBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuProduct.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Label17)
        Me.UltraTabPageControl5.Controls.Add(Me.lnkGetHQ)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkGroupObject)
        Me.UltraTabPageControl5.Controls.Add(Me.CboObjectGroup)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObjectID)
        Me.UltraTabPageControl5.Controls.Add(Me.chkinspect)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label47)
        Me.UltraTabPageControl5.Controls.Add(Me.dtEndDate)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkPaymentTerm)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.chFinish)
        Me.UltraTabPageControl5.Controls.Add(Me.txtChar)
        Me.UltraTabPageControl5.Controls.Add(Me.cboPaymentTerm)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.Label16)
        Me.UltraTabPageControl5.Controls.Add(Me.dtOrderDate)
        Me.UltraTabPageControl5.Controls.Add(Me.cboContact)
        Me.UltraTabPageControl5.Controls.Add(Me.Label8)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.Label6)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(736, 127)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(522, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "ĐT"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkGetHQ
        '
        Me.lnkGetHQ.AutoSize = True
        Me.lnkGetHQ.BackColor = System.Drawing.Color.Transparent
        Me.lnkGetHQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkGetHQ.Location = New System.Drawing.Point(594, 32)
        Me.lnkGetHQ.Name = "lnkGetHQ"
        Me.lnkGetHQ.Size = New System.Drawing.Size(136, 13)
        Me.lnkGetHQ.TabIndex = 27
        Me.lnkGetHQ.TabStop = True
        Me.lnkGetHQ.Text = "Tải dữ liệu Đặt hàng từ HQ"
        Me.lnkGetHQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkGetHQ.Visible = False
        '
        'LinkGroupObject
        '
        Me.LinkGroupObject.AutoSize = True
        Me.LinkGroupObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkGroupObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroupObject.Location = New System.Drawing.Point(8, 31)
        Me.LinkGroupObject.Name = "LinkGroupObject"
        Me.LinkGroupObject.Size = New System.Drawing.Size(82, 13)
        Me.LinkGroupObject.TabIndex = 9
        Me.LinkGroupObject.TabStop = True
        Me.LinkGroupObject.Text = "Nhóm khách (*)"
        '
        'CboObjectGroup
        '
        Me.CboObjectGroup.AutoEdit = False
        Me.CboObjectGroup.AutoSize = False
        Me.CboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance11.BackColor = System.Drawing.SystemColors.Window
        appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboObjectGroup.DisplayLayout.Appearance = appearance11
        Me.CboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.CboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.CboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.GroupByBox.Appearance = appearance30
        appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = appearance31
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance32.BackColor2 = System.Drawing.SystemColors.Control
        appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = appearance32
        Me.CboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.CboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        appearance33.BackColor = System.Drawing.SystemColors.Window
        appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = appearance33
        appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = appearance34
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.CardAreaAppearance = appearance35
        appearance36.BorderColor = System.Drawing.Color.Silver
        appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboObjectGroup.DisplayLayout.Override.CellAppearance = appearance36
        Me.CboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboObjectGroup.DisplayLayout.Override.CellPadding = 0
        appearance37.BackColor = System.Drawing.SystemColors.Control
        appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = appearance37
        appearance50.TextHAlignAsString = "Left"
        Me.CboObjectGroup.DisplayLayout.Override.HeaderAppearance = appearance50
        Me.CboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance38.BackColor = System.Drawing.SystemColors.Window
        appearance38.BorderColor = System.Drawing.Color.Silver
        Me.CboObjectGroup.DisplayLayout.Override.RowAppearance = appearance38
        Me.CboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = appearance51
        Me.CboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.CboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboObjectGroup.Location = New System.Drawing.Point(94, 28)
        Me.CboObjectGroup.Name = "CboObjectGroup"
        Me.CboObjectGroup.Size = New System.Drawing.Size(301, 22)
        Me.CboObjectGroup.TabIndex = 10
        '
        'cboObjectID
        '
        Me.cboObjectID.AutoEdit = False
        Me.cboObjectID.AutoSize = False
        Me.cboObjectID.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance61.BackColor = System.Drawing.SystemColors.Window
        appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjectID.DisplayLayout.Appearance = appearance61
        Me.cboObjectID.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.cboObjectID.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboObjectID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjectID.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        appearance65.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance65.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance65.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectID.DisplayLayout.GroupByBox.Appearance = appearance65
        appearance66.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectID.DisplayLayout.GroupByBox.BandLabelAppearance = appearance66
        Me.cboObjectID.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance67.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance67.BackColor2 = System.Drawing.SystemColors.Control
        appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance67.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectID.DisplayLayout.GroupByBox.PromptAppearance = appearance67
        Me.cboObjectID.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjectID.DisplayLayout.MaxRowScrollRegions = 1
        appearance68.BackColor = System.Drawing.SystemColors.Window
        appearance68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectID.DisplayLayout.Override.ActiveCellAppearance = appearance68
        appearance69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance69.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectID.DisplayLayout.Override.ActiveRowAppearance = appearance69
        Me.cboObjectID.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjectID.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance70.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjectID.DisplayLayout.Override.CardAreaAppearance = appearance70
        appearance71.BorderColor = System.Drawing.Color.Silver
        appearance71.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjectID.DisplayLayout.Override.CellAppearance = appearance71
        Me.cboObjectID.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObjectID.DisplayLayout.Override.CellPadding = 0
        appearance72.BackColor = System.Drawing.SystemColors.Control
        appearance72.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance72.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance72.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectID.DisplayLayout.Override.GroupByRowAppearance = appearance72
        appearance73.TextHAlignAsString = "Left"
        Me.cboObjectID.DisplayLayout.Override.HeaderAppearance = appearance73
        Me.cboObjectID.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObjectID.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance74.BackColor = System.Drawing.SystemColors.Window
        appearance74.BorderColor = System.Drawing.Color.Silver
        Me.cboObjectID.DisplayLayout.Override.RowAppearance = appearance74
        Me.cboObjectID.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        appearance75.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjectID.DisplayLayout.Override.TemplateAddRowAppearance = appearance75
        Me.cboObjectID.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjectID.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjectID.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjectID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboObjectID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjectID.Location = New System.Drawing.Point(94, 52)
        Me.cboObjectID.Name = "cboObjectID"
        Me.cboObjectID.Size = New System.Drawing.Size(174, 22)
        Me.cboObjectID.TabIndex = 14
        '
        'chkinspect
        '
        Me.chkinspect.AutoSize = True
        Me.chkinspect.BackColor = System.Drawing.Color.Transparent
        Me.chkinspect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkinspect.Location = New System.Drawing.Point(500, 31)
        Me.chkinspect.Name = "chkinspect"
        Me.chkinspect.Size = New System.Drawing.Size(60, 17)
        Me.chkinspect.TabIndex = 12
        Me.chkinspect.Text = "Duyệt"
        Me.chkinspect.UseVisualStyleBackColor = False
        '
        'LinkEmployee
        '
        Me.LinkEmployee.AutoSize = True
        Me.LinkEmployee.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmployee.Location = New System.Drawing.Point(8, 104)
        Me.LinkEmployee.Name = "LinkEmployee"
        Me.LinkEmployee.Size = New System.Drawing.Size(72, 13)
        Me.LinkEmployee.TabIndex = 21
        Me.LinkEmployee.TabStop = True
        Me.LinkEmployee.Text = "Nhân viên (*)"
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkObject.Location = New System.Drawing.Point(8, 55)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(80, 13)
        Me.LinkObject.TabIndex = 13
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Khách hàng (*)"
        '
        'txtNumID
        '
        appearance9.BackColor = System.Drawing.Color.White
        appearance9.FontData.BoldAsString = "True"
        appearance9.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = appearance9
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(94, 4)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(40, 22)
        Me.txtNumID.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(402, 8)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(95, 13)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "Dự kiến xuất hàng"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtEndDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(499, 4)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(94, 22)
        Me.dtEndDate.TabIndex = 6
        '
        'LinkPaymentTerm
        '
        Me.LinkPaymentTerm.AutoSize = True
        Me.LinkPaymentTerm.BackColor = System.Drawing.Color.Transparent
        Me.LinkPaymentTerm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkPaymentTerm.Location = New System.Drawing.Point(402, 103)
        Me.LinkPaymentTerm.Name = "LinkPaymentTerm"
        Me.LinkPaymentTerm.Size = New System.Drawing.Size(113, 13)
        Me.LinkPaymentTerm.TabIndex = 23
        Me.LinkPaymentTerm.TabStop = True
        Me.LinkPaymentTerm.Text = "Kỳ hạn thanh toán (*)"
        '
        'cboEmployee
        '
        Me.cboEmployee.AutoEdit = False
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance77.BackColor = System.Drawing.SystemColors.Window
        appearance77.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = appearance77
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        appearance80.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = appearance80
        appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = appearance10
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance12.BackColor2 = System.Drawing.SystemColors.Control
        appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = appearance12
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        appearance13.BackColor = System.Drawing.SystemColors.Window
        appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = appearance13
        appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = appearance14
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance78.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = appearance78
        appearance79.BorderColor = System.Drawing.Color.Silver
        appearance79.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = appearance79
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        appearance81.BackColor = System.Drawing.SystemColors.Control
        appearance81.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance81.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance81.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = appearance81
        appearance82.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = appearance82
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance83.BackColor = System.Drawing.SystemColors.Window
        appearance83.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = appearance83
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        appearance84.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = appearance84
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(94, 100)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(301, 23)
        Me.cboEmployee.TabIndex = 22
        '
        'txtDateID
        '
        appearance85.BackColor = System.Drawing.Color.LemonChiffon
        appearance85.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = appearance85
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(137, 4)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(93, 22)
        Me.txtDateID.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Số phiếu (*)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chFinish
        '
        Me.chFinish.AutoSize = True
        Me.chFinish.BackColor = System.Drawing.Color.Transparent
        Me.chFinish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFinish.Location = New System.Drawing.Point(405, 31)
        Me.chFinish.Name = "chFinish"
        Me.chFinish.Size = New System.Drawing.Size(91, 17)
        Me.chFinish.TabIndex = 11
        Me.chFinish.Text = "Hoàn thành"
        Me.chFinish.UseVisualStyleBackColor = False
        '
        'txtChar
        '
        Me.txtChar.Location = New System.Drawing.Point(651, 5)
        Me.txtChar.MaxLength = 50
        Me.txtChar.Name = "txtChar"
        Me.txtChar.Size = New System.Drawing.Size(79, 22)
        Me.txtChar.TabIndex = 8
        '
        'cboPaymentTerm
        '
        Me.cboPaymentTerm.AutoSize = False
        Me.cboPaymentTerm.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance3.BackColor = System.Drawing.SystemColors.Window
        appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPaymentTerm.DisplayLayout.Appearance = appearance3
        Me.cboPaymentTerm.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.ColHeadersVisible = False
        Me.cboPaymentTerm.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboPaymentTerm.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPaymentTerm.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.Appearance = appearance4
        appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.BandLabelAppearance = appearance5
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance6.BackColor2 = System.Drawing.SystemColors.Control
        appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.PromptAppearance = appearance6
        Me.cboPaymentTerm.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPaymentTerm.DisplayLayout.MaxRowScrollRegions = 1
        appearance7.BackColor = System.Drawing.SystemColors.Window
        appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPaymentTerm.DisplayLayout.Override.ActiveCellAppearance = appearance7
        appearance8.BackColor = System.Drawing.SystemColors.Highlight
        appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPaymentTerm.DisplayLayout.Override.ActiveRowAppearance = appearance8
        Me.cboPaymentTerm.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPaymentTerm.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance15.BackColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.Override.CardAreaAppearance = appearance15
        appearance16.BorderColor = System.Drawing.Color.Silver
        appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPaymentTerm.DisplayLayout.Override.CellAppearance = appearance16
        Me.cboPaymentTerm.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPaymentTerm.DisplayLayout.Override.CellPadding = 0
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
