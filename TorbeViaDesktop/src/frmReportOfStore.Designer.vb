Partial Class frmReportOfStore
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cmbPaymentImport = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbPayMent = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbUnitExt = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbProduct = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbStore = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblOpenfile = New System.Windows.Forms.LinkLabel()
        Me.lblPicvidu = New System.Windows.Forms.LinkLabel()
        Me.Groupboxdk = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lbMau = New System.Windows.Forms.Label()
        Me.cboForm = New System.Windows.Forms.ComboBox()
        Me.cbobranch = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboSupplier = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboKhachHang = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.chShowZero = New System.Windows.Forms.CheckBox()
        Me.chGroupStore = New System.Windows.Forms.CheckBox()
        Me.bntMultiStore = New Infragistics.Win.Misc.UltraButton()
        Me.ChFifo = New System.Windows.Forms.CheckBox()
        Me.LinkProduct = New System.Windows.Forms.LinkLabel()
        Me.LinkGroupProduct = New System.Windows.Forms.LinkLabel()
        Me.chAllXNT = New System.Windows.Forms.CheckBox()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.cmbkykiem = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.btnFinProduct = New Infragistics.Win.Misc.UltraButton()
        Me.btnFinGroupPro = New Infragistics.Win.Misc.UltraButton()
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton()
        Me.lstFunc = New System.Windows.Forms.ListBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.cmbPaymentImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPayMent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUnitExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupboxdk.SuspendLayout()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKhachHang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbkykiem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbPaymentImport
        '
        Me.cmbPaymentImport.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPaymentImport.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbPaymentImport.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbPaymentImport.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPaymentImport.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPaymentImport.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPaymentImport.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cmbPaymentImport.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPaymentImport.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cmbPaymentImport.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPaymentImport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPaymentImport.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPaymentImport.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cmbPaymentImport.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPaymentImport.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPaymentImport.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPaymentImport.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cmbPaymentImport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbPaymentImport.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPaymentImport.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cmbPaymentImport.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cmbPaymentImport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPaymentImport.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cmbPaymentImport.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cmbPaymentImport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPaymentImport.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cmbPaymentImport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPaymentImport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPaymentImport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPaymentImport.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbPaymentImport.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbPaymentImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPaymentImport.Location = New System.Drawing.Point(92, 113)
        Me.cmbPaymentImport.Name = "cmbPaymentImport"
        Me.cmbPaymentImport.Size = New System.Drawing.Size(226, 23)
        Me.cmbPaymentImport.TabIndex = 18
        Me.cmbPaymentImport.Visible = False
        '
        'cmbPayMent
        '
        Me.cmbPayMent.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPayMent.DisplayLayout.Appearance = Appearance13
        Me.cmbPayMent.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cmbPayMent.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbPayMent.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPayMent.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPayMent.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPayMent.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cmbPayMent.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPayMent.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.cmbPayMent.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPayMent.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPayMent.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPayMent.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.cmbPayMent.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPayMent.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPayMent.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPayMent.DisplayLayout.Override.CellAppearance = Appearance20
        Me.cmbPayMent.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbPayMent.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPayMent.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.cmbPayMent.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cmbPayMent.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPayMent.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.cmbPayMent.DisplayLayout.Override.RowAppearance = Appearance23
        Me.cmbPayMent.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPayMent.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.cmbPayMent.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPayMent.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPayMent.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPayMent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbPayMent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPayMent.Location = New System.Drawing.Point(92, 113)
        Me.cmbPayMent.Name = "cmbPayMent"
        Me.cmbPayMent.Size = New System.Drawing.Size(226, 23)
        Me.cmbPayMent.TabIndex = 17
        Me.cmbPayMent.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Phương thức"
        Me.Label7.Visible = False
        '
        'cmbUnitExt
        '
        Me.cmbUnitExt.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbUnitExt.DisplayLayout.Appearance = Appearance25
        Me.cmbUnitExt.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cmbUnitExt.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cmbUnitExt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbUnitExt.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbUnitExt.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.cmbUnitExt.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbUnitExt.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.cmbUnitExt.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbUnitExt.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbUnitExt.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbUnitExt.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.cmbUnitExt.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbUnitExt.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbUnitExt.DisplayLayout.Override.CellAppearance = Appearance32
        Me.cmbUnitExt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbUnitExt.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.cmbUnitExt.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cmbUnitExt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbUnitExt.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.cmbUnitExt.DisplayLayout.Override.RowAppearance = Appearance35
        Me.cmbUnitExt.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbUnitExt.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cmbUnitExt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbUnitExt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbUnitExt.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbUnitExt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbUnitExt.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbUnitExt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnitExt.Location = New System.Drawing.Point(450, 88)
        Me.cmbUnitExt.Name = "cmbUnitExt"
        Me.cmbUnitExt.Size = New System.Drawing.Size(226, 23)
        Me.cmbUnitExt.TabIndex = 12
        Me.cmbUnitExt.Visible = False
        '
        'cmbUnit
        '
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Items.AddRange(New Object() {"Xuất", "Nhập", "Tồn", "Chính"})
        Me.cmbUnit.Location = New System.Drawing.Point(450, 89)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(226, 21)
        Me.cmbUnit.TabIndex = 11
        Me.cmbUnit.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(375, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Đơn vị tính"
        Me.Label6.Visible = False
        '
        'cmbProduct
        '
        Me.cmbProduct.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProduct.DisplayLayout.Appearance = Appearance37
        UltraGridBand4.ColHeadersVisible = False
        Me.cmbProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cmbProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProduct.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.cmbProduct.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.cmbProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cmbProduct.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProduct.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProduct.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cmbProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbProduct.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cmbProduct.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cmbProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbProduct.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cmbProduct.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cmbProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProduct.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.cmbProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProduct.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.Location = New System.Drawing.Point(450, 63)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Size = New System.Drawing.Size(226, 23)
        Me.cmbProduct.TabIndex = 9
        '
        'cmbGroup
        '
        Me.cmbGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbGroup.DisplayLayout.Appearance = Appearance49
        UltraGridBand5.ColHeadersVisible = False
        Me.cmbGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cmbGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.GroupByBox.Appearance = Appearance50
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance51
        Me.cmbGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance52.BackColor2 = System.Drawing.SystemColors.Control
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance52
        Me.cmbGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.SystemColors.Highlight
        Appearance54.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance54
        Me.cmbGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.CardAreaAppearance = Appearance55
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbGroup.DisplayLayout.Override.CellAppearance = Appearance56
        Me.cmbGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbGroup.DisplayLayout.Override.CellPadding = 0
        Appearance57.BackColor = System.Drawing.SystemColors.Control
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance57
        Appearance58.TextHAlignAsString = "Left"
        Me.cmbGroup.DisplayLayout.Override.HeaderAppearance = Appearance58
        Me.cmbGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.cmbGroup.DisplayLayout.Override.RowAppearance = Appearance59
        Me.cmbGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance60
        Me.cmbGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGroup.Location = New System.Drawing.Point(450, 37)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(226, 23)
        Me.cmbGroup.TabIndex = 8
        '
        'cmbStore
        '
        Me.cmbStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStore.DisplayLayout.Appearance = Appearance61
        UltraGridBand6.ColHeadersVisible = False
        Me.cmbStore.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cmbStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance63
        Me.cmbStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance64.BackColor2 = System.Drawing.SystemColors.Control
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance64
        Me.cmbStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStore.DisplayLayout.Override.ActiveCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStore.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.cmbStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.CardAreaAppearance = Appearance67
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStore.DisplayLayout.Override.CellAppearance = Appearance68
        Me.cmbStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbStore.DisplayLayout.Override.CellPadding = 0
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.cmbStore.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.cmbStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.cmbStore.DisplayLayout.Override.RowAppearance = Appearance71
        Me.cmbStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.cmbStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStore.Location = New System.Drawing.Point(92, 35)
        Me.cmbStore.Name = "cmbStore"
        Me.cmbStore.Size = New System.Drawing.Size(226, 23)
        Me.cmbStore.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Kho hàng"
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(92, 12)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(84, 21)
        Me.dtFrom.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(177, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Đến ngày"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Từ ngày"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(758, 24)
        Me.Panel2.TabIndex = 3
        '
        'UltraLabel1
        '
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.FontData.SizeInPoints = 12.0!
        Appearance73.ForeColor = System.Drawing.Color.Black
        Appearance73.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Clipboard_Configuration
        Appearance73.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance73
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(758, 24)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Báo cáo Kho hàng"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.lblOpenfile)
        Me.Panel4.Controls.Add(Me.lblPicvidu)
        Me.Panel4.Controls.Add(Me.Groupboxdk)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.bntRefresh)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 297)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(758, 213)
        Me.Panel4.TabIndex = 12
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(567, 4)
        Me.lblOpenfile.Name = "lblOpenfile"
        Me.lblOpenfile.Size = New System.Drawing.Size(74, 13)
        Me.lblOpenfile.TabIndex = 24
        Me.lblOpenfile.TabStop = True
        Me.lblOpenfile.Text = "Mở file Report"
        '
        'lblPicvidu
        '
        Me.lblPicvidu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPicvidu.AutoSize = True
        Me.lblPicvidu.Location = New System.Drawing.Point(669, 4)
        Me.lblPicvidu.Name = "lblPicvidu"
        Me.lblPicvidu.Size = New System.Drawing.Size(81, 13)
        Me.lblPicvidu.TabIndex = 23
        Me.lblPicvidu.TabStop = True
        Me.lblPicvidu.Text = "Chọn hình ví dụ"
        '
        'Groupboxdk
        '
        Me.Groupboxdk.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007Ribbon
        Me.Groupboxdk.Controls.Add(Me.lbMau)
        Me.Groupboxdk.Controls.Add(Me.cboForm)
        Me.Groupboxdk.Controls.Add(Me.cbobranch)
        Me.Groupboxdk.Controls.Add(Me.Label10)
        Me.Groupboxdk.Controls.Add(Me.cboSupplier)
        Me.Groupboxdk.Controls.Add(Me.Label5)
        Me.Groupboxdk.Controls.Add(Me.cboKhachHang)
        Me.Groupboxdk.Controls.Add(Me.chShowZero)
        Me.Groupboxdk.Controls.Add(Me.chGroupStore)
        Me.Groupboxdk.Controls.Add(Me.bntMultiStore)
        Me.Groupboxdk.Controls.Add(Me.ChFifo)
        Me.Groupboxdk.Controls.Add(Me.LinkProduct)
        Me.Groupboxdk.Controls.Add(Me.LinkGroupProduct)
        Me.Groupboxdk.Controls.Add(Me.chAllXNT)
        Me.Groupboxdk.Controls.Add(Me.dtTo)
        Me.Groupboxdk.Controls.Add(Me.cmbkykiem)
        Me.Groupboxdk.Controls.Add(Me.btnFinProduct)
        Me.Groupboxdk.Controls.Add(Me.btnFinGroupPro)
        Me.Groupboxdk.Controls.Add(Me.cmbProduct)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.cmbGroup)
        Me.Groupboxdk.Controls.Add(Me.Label6)
        Me.Groupboxdk.Controls.Add(Me.cmbStore)
        Me.Groupboxdk.Controls.Add(Me.Label1)
        Me.Groupboxdk.Controls.Add(Me.cmbUnit)
        Me.Groupboxdk.Controls.Add(Me.cmbPaymentImport)
        Me.Groupboxdk.Controls.Add(Me.Label4)
        Me.Groupboxdk.Controls.Add(Me.Label3)
        Me.Groupboxdk.Controls.Add(Me.Label2)
        Me.Groupboxdk.Controls.Add(Me.cmbUnitExt)
        Me.Groupboxdk.Controls.Add(Me.cmbPayMent)
        Me.Groupboxdk.Controls.Add(Me.dtFrom)
        Me.Groupboxdk.Controls.Add(Me.Label7)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 37)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(758, 176)
        Me.Groupboxdk.TabIndex = 22
        '
        'lbMau
        '
        Me.lbMau.AutoSize = True
        Me.lbMau.Location = New System.Drawing.Point(18, 117)
        Me.lbMau.Name = "lbMau"
        Me.lbMau.Size = New System.Drawing.Size(38, 13)
        Me.lbMau.TabIndex = 56
        Me.lbMau.Text = "Mẫu in"
        Me.lbMau.Visible = False
        '
        'cboForm
        '
        Me.cboForm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboForm.FormattingEnabled = True
        Me.cboForm.Items.AddRange(New Object() {"Mẫu 1", "Mẫu 2"})
        Me.cboForm.Location = New System.Drawing.Point(92, 114)
        Me.cboForm.Name = "cboForm"
        Me.cboForm.Size = New System.Drawing.Size(121, 21)
        Me.cboForm.TabIndex = 55
        Me.cboForm.Visible = False
        '
        'cbobranch
        '
        Me.cbobranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Appearance74.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbobranch.DisplayLayout.Appearance = Appearance74
        Me.cbobranch.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand7.ColHeadersVisible = False
        Me.cbobranch.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cbobranch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbobranch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance75.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.GroupByBox.Appearance = Appearance75
        Appearance76.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance76
        Me.cbobranch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance77.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance77.BackColor2 = System.Drawing.SystemColors.Control
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance77.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.PromptAppearance = Appearance77
        Me.cbobranch.DisplayLayout.MaxColScrollRegions = 1
        Me.cbobranch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbobranch.DisplayLayout.Override.ActiveCellAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.SystemColors.Highlight
        Appearance79.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbobranch.DisplayLayout.Override.ActiveRowAppearance = Appearance79
        Me.cbobranch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbobranch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.CardAreaAppearance = Appearance80
        Appearance81.BorderColor = System.Drawing.Color.Silver
        Appearance81.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbobranch.DisplayLayout.Override.CellAppearance = Appearance81
        Me.cbobranch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbobranch.DisplayLayout.Override.CellPadding = 0
        Appearance82.BackColor = System.Drawing.SystemColors.Control
        Appearance82.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance82.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance82.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.GroupByRowAppearance = Appearance82
        Appearance83.TextHAlignAsString = "Left"
        Me.cbobranch.DisplayLayout.Override.HeaderAppearance = Appearance83
        Me.cbobranch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbobranch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.cbobranch.DisplayLayout.Override.RowAppearance = Appearance84
        Me.cbobranch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance85.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbobranch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance85
        Me.cbobranch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbobranch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbobranch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbobranch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbobranch.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbobranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobranch.Location = New System.Drawing.Point(450, 11)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(226, 23)
        Me.cbobranch.TabIndex = 54
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(375, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Ngành hàng"
        '
        'cboSupplier
        '
        Me.cboSupplier.AutoEdit = False
        Me.cboSupplier.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboSupplier.DisplayLayout.Appearance = Appearance86
        Me.cboSupplier.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand8.ColHeadersVisible = False
        Me.cboSupplier.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboSupplier.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSupplier.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance87.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance87.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.BorderColor = System.Drawing.SystemColors.Window
        Me.cboSupplier.DisplayLayout.GroupByBox.Appearance = Appearance87
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboSupplier.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance88
        Me.cboSupplier.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance89.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance89.BackColor2 = System.Drawing.SystemColors.Control
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboSupplier.DisplayLayout.GroupByBox.PromptAppearance = Appearance89
        Me.cboSupplier.DisplayLayout.MaxColScrollRegions = 1
        Me.cboSupplier.DisplayLayout.MaxRowScrollRegions = 1
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSupplier.DisplayLayout.Override.ActiveCellAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.SystemColors.Highlight
        Appearance91.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboSupplier.DisplayLayout.Override.ActiveRowAppearance = Appearance91
        Me.cboSupplier.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboSupplier.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Me.cboSupplier.DisplayLayout.Override.CardAreaAppearance = Appearance92
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Appearance93.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboSupplier.DisplayLayout.Override.CellAppearance = Appearance93
        Me.cboSupplier.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboSupplier.DisplayLayout.Override.CellPadding = 0
        Appearance94.BackColor = System.Drawing.SystemColors.Control
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.cboSupplier.DisplayLayout.Override.GroupByRowAppearance = Appearance94
        Appearance95.TextHAlignAsString = "Left"
        Me.cboSupplier.DisplayLayout.Override.HeaderAppearance = Appearance95
        Me.cboSupplier.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboSupplier.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.Color.Silver
        Me.cboSupplier.DisplayLayout.Override.RowAppearance = Appearance96
        Me.cboSupplier.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboSupplier.DisplayLayout.Override.TemplateAddRowAppearance = Appearance97
        Me.cboSupplier.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboSupplier.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboSupplier.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboSupplier.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboSupplier.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSupplier.Location = New System.Drawing.Point(92, 60)
        Me.cboSupplier.Name = "cboSupplier"
        Me.cboSupplier.Size = New System.Drawing.Size(226, 23)
        Me.cboSupplier.TabIndex = 52
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "NCC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboKhachHang
        '
        Me.cboKhachHang.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance98.BackColor = System.Drawing.SystemColors.Window
        Appearance98.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboKhachHang.DisplayLayout.Appearance = Appearance98
        UltraGridBand9.ColHeadersVisible = False
        Me.cboKhachHang.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboKhachHang.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboKhachHang.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance99.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance99.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance99.BorderColor = System.Drawing.SystemColors.Window
        Me.cboKhachHang.DisplayLayout.GroupByBox.Appearance = Appearance99
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboKhachHang.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance100
        Me.cboKhachHang.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance101.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance101.BackColor2 = System.Drawing.SystemColors.Control
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance101.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboKhachHang.DisplayLayout.GroupByBox.PromptAppearance = Appearance101
        Me.cboKhachHang.DisplayLayout.MaxColScrollRegions = 1
        Me.cboKhachHang.DisplayLayout.MaxRowScrollRegions = 1
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Appearance102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboKhachHang.DisplayLayout.Override.ActiveCellAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.SystemColors.Highlight
        Appearance103.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboKhachHang.DisplayLayout.Override.ActiveRowAppearance = Appearance103
        Me.cboKhachHang.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboKhachHang.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Me.cboKhachHang.DisplayLayout.Override.CardAreaAppearance = Appearance104
        Appearance105.BorderColor = System.Drawing.Color.Silver
        Appearance105.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboKhachHang.DisplayLayout.Override.CellAppearance = Appearance105
        Me.cboKhachHang.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboKhachHang.DisplayLayout.Override.CellPadding = 0
        Appearance106.BackColor = System.Drawing.SystemColors.Control
        Appearance106.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance106.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance106.BorderColor = System.Drawing.SystemColors.Window
        Me.cboKhachHang.DisplayLayout.Override.GroupByRowAppearance = Appearance106
        Appearance107.TextHAlignAsString = "Left"
        Me.cboKhachHang.DisplayLayout.Override.HeaderAppearance = Appearance107
        Me.cboKhachHang.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboKhachHang.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.BorderColor = System.Drawing.Color.Silver
        Me.cboKhachHang.DisplayLayout.Override.RowAppearance = Appearance108
        Me.cboKhachHang.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance109.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboKhachHang.DisplayLayout.Override.TemplateAddRowAppearance = Appearance109
        Me.cboKhachHang.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboKhachHang.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboKhachHang.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboKhachHang.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboKhachHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboKhachHang.Location = New System.Drawing.Point(92, 86)
        Me.cboKhachHang.Name = "cboKhachHang"
        Me.cboKhachHang.Size = New System.Drawing.Size(226, 23)
        Me.cboKhachHang.TabIndex = 50
        '
        'chShowZero
        '
        Me.chShowZero.AutoSize = True
        Me.chShowZero.Checked = True
        Me.chShowZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chShowZero.Location = New System.Drawing.Point(375, 151)
        Me.chShowZero.Name = "chShowZero"
        Me.chShowZero.Size = New System.Drawing.Size(197, 17)
        Me.chShowZero.TabIndex = 49
        Me.chShowZero.Text = "Không hiển thị hàng tồn =0 / Tất cả"
        Me.chShowZero.UseVisualStyleBackColor = True
        Me.chShowZero.Visible = False
        '
        'chGroupStore
        '
        Me.chGroupStore.AutoSize = True
        Me.chGroupStore.Checked = True
        Me.chGroupStore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chGroupStore.Location = New System.Drawing.Point(221, 151)
        Me.chGroupStore.Name = "chGroupStore"
        Me.chGroupStore.Size = New System.Drawing.Size(128, 17)
        Me.chGroupStore.TabIndex = 48
        Me.chGroupStore.Text = "Nhóm các kho/ không"
        Me.chGroupStore.UseVisualStyleBackColor = True
        Me.chGroupStore.Visible = False
        '
        'bntMultiStore
        '
        Appearance110.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance110.BackColor2 = System.Drawing.Color.White
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalRight
        Appearance110.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance110.FontData.BoldAsString = "True"
        Appearance110.ForeColor = System.Drawing.Color.Black
        Appearance110.TextHAlignAsString = "Center"
        Appearance110.TextVAlignAsString = "Middle"
        Me.bntMultiStore.Appearance = Appearance110
        Me.bntMultiStore.ButtonStyle = Infragistics.Win.UIElementButtonStyle.LightbulbButton
        Me.bntMultiStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance111.BackColor = System.Drawing.Color.Yellow
        Appearance111.BackColor2 = System.Drawing.Color.White
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntMultiStore.HotTrackAppearance = Appearance111
        Me.bntMultiStore.Location = New System.Drawing.Point(321, 35)
        Me.bntMultiStore.Name = "bntMultiStore"
        Appearance112.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance112.BackColor2 = System.Drawing.Color.White
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalLeft
        Me.bntMultiStore.PressedAppearance = Appearance112
        Me.bntMultiStore.Size = New System.Drawing.Size(28, 23)
        Me.bntMultiStore.TabIndex = 47
        Me.bntMultiStore.Text = "..."
        Me.bntMultiStore.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntMultiStore.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChFifo
        '
        Me.ChFifo.AutoSize = True
        Me.ChFifo.Checked = True
        Me.ChFifo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChFifo.Location = New System.Drawing.Point(377, 151)
        Me.ChFifo.Name = "ChFifo"
        Me.ChFifo.Size = New System.Drawing.Size(104, 17)
        Me.ChFifo.TabIndex = 25
        Me.ChFifo.Text = "FIFO/ Bình quân"
        Me.ChFifo.UseVisualStyleBackColor = True
        Me.ChFifo.Visible = False
        '
        'LinkProduct
        '
        Me.LinkProduct.AutoSize = True
        Me.LinkProduct.Location = New System.Drawing.Point(373, 64)
        Me.LinkProduct.Name = "LinkProduct"
        Me.LinkProduct.Size = New System.Drawing.Size(53, 13)
        Me.LinkProduct.TabIndex = 24
        Me.LinkProduct.TabStop = True
        Me.LinkProduct.Text = "Hàng hóa"
        '
        'LinkGroupProduct
        '
        Me.LinkGroupProduct.AutoSize = True
        Me.LinkGroupProduct.Location = New System.Drawing.Point(374, 39)
        Me.LinkGroupProduct.Name = "LinkGroupProduct"
        Me.LinkGroupProduct.Size = New System.Drawing.Size(61, 13)
        Me.LinkGroupProduct.TabIndex = 24
        Me.LinkGroupProduct.TabStop = True
        Me.LinkGroupProduct.Text = "Nhóm hàng"
        '
        'chAllXNT
        '
        Me.chAllXNT.AutoSize = True
        Me.chAllXNT.Checked = True
        Me.chAllXNT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chAllXNT.Location = New System.Drawing.Point(578, 151)
        Me.chAllXNT.Name = "chAllXNT"
        Me.chAllXNT.Size = New System.Drawing.Size(172, 17)
        Me.chAllXNT.TabIndex = 23
        Me.chAllXNT.Text = "Tất cả/Có phát sinh nhập xuất"
        Me.chAllXNT.UseVisualStyleBackColor = True
        Me.chAllXNT.Visible = False
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(236, 11)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(82, 21)
        Me.dtTo.TabIndex = 3
        '
        'cmbkykiem
        '
        Me.cmbkykiem.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance113.BackColor = System.Drawing.SystemColors.Window
        Appearance113.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbkykiem.DisplayLayout.Appearance = Appearance113
        Me.cmbkykiem.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand10.ColHeadersVisible = False
        Me.cmbkykiem.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.cmbkykiem.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbkykiem.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance114.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance114.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance114.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbkykiem.DisplayLayout.GroupByBox.Appearance = Appearance114
        Appearance115.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbkykiem.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance115
        Me.cmbkykiem.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance116.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance116.BackColor2 = System.Drawing.SystemColors.Control
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance116.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbkykiem.DisplayLayout.GroupByBox.PromptAppearance = Appearance116
        Me.cmbkykiem.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbkykiem.DisplayLayout.MaxRowScrollRegions = 1
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Appearance117.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbkykiem.DisplayLayout.Override.ActiveCellAppearance = Appearance117
        Appearance118.BackColor = System.Drawing.SystemColors.Highlight
        Appearance118.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbkykiem.DisplayLayout.Override.ActiveRowAppearance = Appearance118
        Me.cmbkykiem.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbkykiem.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance119.BackColor = System.Drawing.SystemColors.Window
        Me.cmbkykiem.DisplayLayout.Override.CardAreaAppearance = Appearance119
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Appearance120.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbkykiem.DisplayLayout.Override.CellAppearance = Appearance120
        Me.cmbkykiem.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbkykiem.DisplayLayout.Override.CellPadding = 0
        Appearance121.BackColor = System.Drawing.SystemColors.Control
        Appearance121.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance121.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance121.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbkykiem.DisplayLayout.Override.GroupByRowAppearance = Appearance121
        Appearance122.TextHAlignAsString = "Left"
        Me.cmbkykiem.DisplayLayout.Override.HeaderAppearance = Appearance122
        Me.cmbkykiem.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbkykiem.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance123.BackColor = System.Drawing.SystemColors.Window
        Appearance123.BorderColor = System.Drawing.Color.Silver
        Me.cmbkykiem.DisplayLayout.Override.RowAppearance = Appearance123
        Me.cmbkykiem.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance124.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbkykiem.DisplayLayout.Override.TemplateAddRowAppearance = Appearance124
        Me.cmbkykiem.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbkykiem.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbkykiem.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbkykiem.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbkykiem.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbkykiem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbkykiem.Location = New System.Drawing.Point(236, 10)
        Me.cmbkykiem.Name = "cmbkykiem"
        Me.cmbkykiem.Size = New System.Drawing.Size(82, 23)
        Me.cmbkykiem.TabIndex = 22
        '
        'btnFinProduct
        '
        Appearance125.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance125.BackColor2 = System.Drawing.Color.White
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalRight
        Appearance125.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance125.FontData.BoldAsString = "True"
        Appearance125.ForeColor = System.Drawing.Color.Black
        Appearance125.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.btnFinProduct.Appearance = Appearance125
        Me.btnFinProduct.ButtonStyle = Infragistics.Win.UIElementButtonStyle.LightbulbButton
        Me.btnFinProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance126.BackColor = System.Drawing.Color.Yellow
        Appearance126.BackColor2 = System.Drawing.Color.White
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnFinProduct.HotTrackAppearance = Appearance126
        Me.btnFinProduct.Location = New System.Drawing.Point(679, 63)
        Me.btnFinProduct.Name = "btnFinProduct"
        Appearance127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance127.BackColor2 = System.Drawing.Color.White
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalLeft
        Me.btnFinProduct.PressedAppearance = Appearance127
        Me.btnFinProduct.Size = New System.Drawing.Size(28, 23)
        Me.btnFinProduct.TabIndex = 20
        Me.btnFinProduct.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinProduct.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFinGroupPro
        '
        Appearance128.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance128.BackColor2 = System.Drawing.Color.White
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalRight
        Appearance128.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance128.FontData.BoldAsString = "True"
        Appearance128.ForeColor = System.Drawing.Color.Black
        Me.btnFinGroupPro.Appearance = Appearance128
        Me.btnFinGroupPro.ButtonStyle = Infragistics.Win.UIElementButtonStyle.LightbulbButton
        Me.btnFinGroupPro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance129.BackColor = System.Drawing.Color.Yellow
        Appearance129.BackColor2 = System.Drawing.Color.White
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnFinGroupPro.HotTrackAppearance = Appearance129
        Me.btnFinGroupPro.Location = New System.Drawing.Point(679, 37)
        Me.btnFinGroupPro.Name = "btnFinGroupPro"
        Appearance130.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance130.BackColor2 = System.Drawing.Color.White
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalLeft
        Me.btnFinGroupPro.PressedAppearance = Appearance130
        Me.btnFinGroupPro.Size = New System.Drawing.Size(28, 23)
        Me.btnFinGroupPro.TabIndex = 20
        Me.btnFinGroupPro.Text = "..."
        Me.btnFinGroupPro.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinGroupPro.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntPrint
        '
        Appearance131.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance131.BackColor2 = System.Drawing.Color.White
        Appearance131.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalRight
        Appearance131.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance131.FontData.BoldAsString = "True"
        Appearance131.ForeColor = System.Drawing.Color.Black
        Appearance131.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance131
        Me.bntPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.LightbulbButton
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance132.BackColor = System.Drawing.Color.Yellow
        Appearance132.BackColor2 = System.Drawing.Color.White
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntPrint.HotTrackAppearance = Appearance132
        Me.bntPrint.Location = New System.Drawing.Point(21, 143)
        Me.bntPrint.Name = "bntPrint"
        Appearance133.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance133.BackColor2 = System.Drawing.Color.White
        Appearance133.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalLeft
        Me.bntPrint.PressedAppearance = Appearance133
        Me.bntPrint.Size = New System.Drawing.Size(156, 25)
        Me.bntPrint.TabIndex = 21
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Khách hàng"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(16, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Chọn điều kiện"
        '
        'bntRefresh
        '
        Appearance134.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance134.BackColor2 = System.Drawing.Color.White
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalRight
        Appearance134.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance134.FontData.BoldAsString = "True"
        Appearance134.ForeColor = System.Drawing.Color.Black
        Appearance134.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.bntRefresh.Appearance = Appearance134
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.LightbulbButton
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance135.BackColor = System.Drawing.Color.Yellow
        Appearance135.BackColor2 = System.Drawing.Color.White
        Appearance135.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntRefresh.HotTrackAppearance = Appearance135
        Me.bntRefresh.Location = New System.Drawing.Point(286, 6)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance136.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance136.BackColor2 = System.Drawing.Color.White
        Appearance136.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalLeft
        Me.bntRefresh.PressedAppearance = Appearance136
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 20
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lstFunc
        '
        Me.lstFunc.BackColor = System.Drawing.Color.AliceBlue
        Me.lstFunc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFunc.Dock = System.Windows.Forms.DockStyle.Right
        Me.lstFunc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFunc.FormattingEnabled = True
        Me.lstFunc.ItemHeight = 16
        Me.lstFunc.Location = New System.Drawing.Point(18, 28)
        Me.lstFunc.Name = "lstFunc"
        Me.lstFunc.Size = New System.Drawing.Size(268, 240)
        Me.lstFunc.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.pic1)
        Me.Panel3.Controls.Add(Me.UltraLabel5)
        Me.Panel3.Controls.Add(Me.UltraLabel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(286, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(472, 273)
        Me.Panel3.TabIndex = 16
        '
        'pic1
        '
        Me.pic1.AllowDrop = True
        Appearance137.AlphaLevel = CType(30, Short)
        Appearance137.BackColor = System.Drawing.Color.Transparent
        Appearance137.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance137.ImageBackgroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance137.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.ControlBorder
        Appearance137.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
        Appearance137.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance137.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.pic1.Appearance = Appearance137
        Me.pic1.AutoSize = True
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.pic1.Size = New System.Drawing.Size(464, 263)
        Me.pic1.TabIndex = 18
        '
        'UltraLabel5
        '
        Appearance138.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance138
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(464, 10)
        Me.UltraLabel5.TabIndex = 14
        '
        'UltraLabel4
        '
        Appearance139.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance139
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(464, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 273)
        Me.UltraLabel4.TabIndex = 13
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lstFunc)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 273)
        Me.Panel1.TabIndex = 15
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(286, 28)
        Me.Panel5.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(151, 23)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "  Chọn báo cáo"
        '
        'frmReportOfStore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(758, 510)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmReportOfStore"
        Me.Text = "frmReportOfStore"
        CType(Me.cmbPaymentImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPayMent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUnitExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupboxdk.ResumeLayout(False)
        Me.Groupboxdk.PerformLayout()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKhachHang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbkykiem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
