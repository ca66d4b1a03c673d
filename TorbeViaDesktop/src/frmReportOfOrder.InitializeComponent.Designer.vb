Partial Class frmReportOfOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand15 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtnDay = New System.Windows.Forms.TextBox
        Me.cmbComp = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chAll = New System.Windows.Forms.CheckBox
        Me.cmbUnitExt = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbUnit = New System.Windows.Forms.ComboBox
        Me.cmbProduct = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CmbObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblOpenfile = New System.Windows.Forms.LinkLabel
        Me.lblPicvidu = New System.Windows.Forms.LinkLabel
        Me.Groupboxdk = New Infragistics.Win.Misc.UltraGroupBox
        Me.chDefault = New System.Windows.Forms.CheckBox
        Me.chDeposit = New System.Windows.Forms.CheckBox
        Me.cbobranch = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbCN = New System.Windows.Forms.Label
        Me.cboCN = New System.Windows.Forms.ComboBox
        Me.lbStat = New System.Windows.Forms.Label
        Me.cboStat = New System.Windows.Forms.ComboBox
        Me.bntSelectOptPro = New Infragistics.Win.Misc.UltraButton
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton
        Me.lnkEmp = New System.Windows.Forms.LinkLabel
        Me.cboEmp = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnMultiObject = New Infragistics.Win.Misc.UltraButton
        Me.LinkNhomHang = New System.Windows.Forms.LinkLabel
        Me.LinkProduct = New System.Windows.Forms.LinkLabel
        Me.LinkNhomKH = New System.Windows.Forms.LinkLabel
        Me.btnFinNhomHang = New Infragistics.Win.Misc.UltraButton
        Me.btnFinProduct = New Infragistics.Win.Misc.UltraButton
        Me.btnFinGroupCus = New Infragistics.Win.Misc.UltraButton
        Me.btnFinCustomer = New Infragistics.Win.Misc.UltraButton
        Me.LinkCustomer = New System.Windows.Forms.LinkLabel
        Me.chLack = New System.Windows.Forms.CheckBox
        Me.cboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.chkEmpLogin = New System.Windows.Forms.CheckBox
        Me.chFinish = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.lstFunc = New System.Windows.Forms.ListBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.cmbUnitExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupboxdk.SuspendLayout()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(357, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Ngày"
        Me.Label8.Visible = False
        '
        'txtnDay
        '
        Me.txtnDay.Location = New System.Drawing.Point(308, 31)
        Me.txtnDay.Name = "txtnDay"
        Me.txtnDay.Size = New System.Drawing.Size(46, 21)
        Me.txtnDay.TabIndex = 14
        Me.txtnDay.Text = "0"
        Me.txtnDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtnDay.Visible = False
        '
        'cmbComp
        '
        Me.cmbComp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComp.FormattingEnabled = True
        Me.cmbComp.Items.AddRange(New Object() {">", "=", "<", "None"})
        Me.cmbComp.Location = New System.Drawing.Point(256, 31)
        Me.cmbComp.Name = "cmbComp"
        Me.cmbComp.Size = New System.Drawing.Size(49, 21)
        Me.cmbComp.TabIndex = 13
        Me.cmbComp.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(206, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Quá hạn"
        Me.Label7.Visible = False
        '
        'chAll
        '
        Me.chAll.AutoSize = True
        Me.chAll.Location = New System.Drawing.Point(790, 88)
        Me.chAll.Name = "chAll"
        Me.chAll.Size = New System.Drawing.Size(56, 17)
        Me.chAll.TabIndex = 4
        Me.chAll.Text = "Tất cả"
        Me.chAll.UseVisualStyleBackColor = True
        '
        'cmbUnitExt
        '
        Me.cmbUnitExt.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbUnitExt.DisplayLayout.Appearance = Appearance52
        Me.cmbUnitExt.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbUnitExt.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbUnitExt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbUnitExt.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.GroupByBox.Appearance = Appearance45
        Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbUnitExt.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance46
        Me.cmbUnitExt.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance47.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance47.BackColor2 = System.Drawing.SystemColors.Control
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance47.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbUnitExt.DisplayLayout.GroupByBox.PromptAppearance = Appearance47
        Me.cmbUnitExt.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbUnitExt.DisplayLayout.MaxRowScrollRegions = 1
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbUnitExt.DisplayLayout.Override.ActiveCellAppearance = Appearance49
        Appearance37.BackColor = System.Drawing.SystemColors.Highlight
        Appearance37.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbUnitExt.DisplayLayout.Override.ActiveRowAppearance = Appearance37
        Me.cmbUnitExt.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbUnitExt.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.Override.CardAreaAppearance = Appearance38
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbUnitExt.DisplayLayout.Override.CellAppearance = Appearance39
        Me.cmbUnitExt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbUnitExt.DisplayLayout.Override.CellPadding = 0
        Appearance40.BackColor = System.Drawing.SystemColors.Control
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.Override.GroupByRowAppearance = Appearance40
        Appearance41.TextHAlignAsString = "Left"
        Me.cmbUnitExt.DisplayLayout.Override.HeaderAppearance = Appearance41
        Me.cmbUnitExt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbUnitExt.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Me.cmbUnitExt.DisplayLayout.Override.RowAppearance = Appearance42
        Me.cmbUnitExt.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbUnitExt.DisplayLayout.Override.TemplateAddRowAppearance = Appearance43
        Me.cmbUnitExt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbUnitExt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbUnitExt.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbUnitExt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbUnitExt.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbUnitExt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnitExt.Location = New System.Drawing.Point(600, 111)
        Me.cmbUnitExt.Name = "cmbUnitExt"
        Me.cmbUnitExt.Size = New System.Drawing.Size(102, 23)
        Me.cmbUnitExt.TabIndex = 6
        Me.cmbUnitExt.Visible = False
        '
        'cmbUnit
        '
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Items.AddRange(New Object() {"Xuất", "Nhập", "Tồn", "Chính"})
        Me.cmbUnit.Location = New System.Drawing.Point(600, 112)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(102, 21)
        Me.cmbUnit.TabIndex = 11
        Me.cmbUnit.Visible = False
        '
        'cmbProduct
        '
        Me.cmbProduct.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance137.BackColor = System.Drawing.SystemColors.Window
        Appearance137.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProduct.DisplayLayout.Appearance = Appearance137
        Me.cmbProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand12.ColHeadersVisible = False
        Me.cmbProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.cmbProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProduct.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance79.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.GroupByBox.Appearance = Appearance79
        Appearance80.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance80
        Me.cmbProduct.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance81.BackColor2 = System.Drawing.SystemColors.Control
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.PromptAppearance = Appearance81
        Me.cmbProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.SystemColors.Highlight
        Appearance83.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance83
        Me.cmbProduct.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProduct.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.CardAreaAppearance = Appearance84
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Appearance85.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProduct.DisplayLayout.Override.CellAppearance = Appearance85
        Me.cmbProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbProduct.DisplayLayout.Override.CellPadding = 0
        Appearance86.BackColor = System.Drawing.SystemColors.Control
        Appearance86.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance86.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance86.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.GroupByRowAppearance = Appearance86
        Appearance87.TextHAlignAsString = "Left"
        Me.cmbProduct.DisplayLayout.Override.HeaderAppearance = Appearance87
        Me.cmbProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbProduct.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Me.cmbProduct.DisplayLayout.Override.RowAppearance = Appearance88
        Me.cmbProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance89.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProduct.DisplayLayout.Override.TemplateAddRowAppearance = Appearance89
        Me.cmbProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProduct.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.Location = New System.Drawing.Point(502, 84)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Size = New System.Drawing.Size(246, 23)
        Me.cmbProduct.TabIndex = 5
        '
        'cmbGroup
        '
        Me.cmbGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbGroup.DisplayLayout.Appearance = Appearance1
        Me.cmbGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand11.ColHeadersVisible = False
        Me.cmbGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.cmbGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.cmbGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.Control
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
        Me.cmbGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.SystemColors.Highlight
        Appearance17.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.cmbGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbGroup.DisplayLayout.Override.CellAppearance = Appearance19
        Me.cmbGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbGroup.DisplayLayout.Override.CellPadding = 0
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance21.TextHAlignAsString = "Left"
        Me.cmbGroup.DisplayLayout.Override.HeaderAppearance = Appearance21
        Me.cmbGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.cmbGroup.DisplayLayout.Override.RowAppearance = Appearance22
        Me.cmbGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance23
        Me.cmbGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGroup.Location = New System.Drawing.Point(502, 57)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(246, 23)
        Me.cmbGroup.TabIndex = 3
        '
        'CmbObject
        '
        Me.CmbObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbObject.DisplayLayout.Appearance = Appearance24
        Me.CmbObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.CmbObject.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.CmbObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CmbObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.CmbObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.CmbObject.DisplayLayout.MaxColScrollRegions = 1
        Me.CmbObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbObject.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CmbObject.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.CmbObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CmbObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CmbObject.DisplayLayout.Override.CellAppearance = Appearance31
        Me.CmbObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CmbObject.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Appearance33.TextHAlignAsString = "Left"
        Me.CmbObject.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.CmbObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.CmbObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.CmbObject.DisplayLayout.Override.RowAppearance = Appearance34
        Me.CmbObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmbObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.CmbObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CmbObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CmbObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CmbObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CmbObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbObject.Location = New System.Drawing.Point(111, 84)
        Me.CmbObject.Name = "CmbObject"
        Me.CmbObject.Size = New System.Drawing.Size(243, 23)
        Me.CmbObject.TabIndex = 2
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(111, 32)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(91, 21)
        Me.dtTo.TabIndex = 1
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(111, 7)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(91, 21)
        Me.dtFrom.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Đến ngày"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Từ ngày"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(948, 24)
        Me.Panel1.TabIndex = 3
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 12.0!
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.Image = My.Resources.Resources.BanHang_t
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(948, 24)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Báo cáo Bán hàng"
        '
        'UltraLabel2
        '
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance90.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.FontData.BoldAsString = "True"
        Appearance90.FontData.SizeInPoints = 8.0!
        Appearance90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance90.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance90
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 620)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(948, 30)
        Me.UltraLabel2.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.lblOpenfile)
        Me.Panel2.Controls.Add(Me.lblPicvidu)
        Me.Panel2.Controls.Add(Me.Groupboxdk)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.bntRefresh)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 419)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(948, 201)
        Me.Panel2.TabIndex = 13
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(748, 5)
        Me.lblOpenfile.Name = "lblOpenfile"
        Me.lblOpenfile.Size = New System.Drawing.Size(74, 13)
        Me.lblOpenfile.TabIndex = 27
        Me.lblOpenfile.TabStop = True
        Me.lblOpenfile.Text = "Mở file Report"
        '
        'lblPicvidu
        '
        Me.lblPicvidu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPicvidu.AutoSize = True
        Me.lblPicvidu.Location = New System.Drawing.Point(859, 4)
        Me.lblPicvidu.Name = "lblPicvidu"
        Me.lblPicvidu.Size = New System.Drawing.Size(81, 13)
        Me.lblPicvidu.TabIndex = 26
        Me.lblPicvidu.TabStop = True
        Me.lblPicvidu.Text = "Chọn hình ví dụ"
        '
        'Groupboxdk
        '
        Me.Groupboxdk.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.Groupboxdk.Controls.Add(Me.chDefault)
        Me.Groupboxdk.Controls.Add(Me.chDeposit)
        Me.Groupboxdk.Controls.Add(Me.cbobranch)
        Me.Groupboxdk.Controls.Add(Me.Label3)
        Me.Groupboxdk.Controls.Add(Me.lbCN)
        Me.Groupboxdk.Controls.Add(Me.cboCN)
        Me.Groupboxdk.Controls.Add(Me.lbStat)
        Me.Groupboxdk.Controls.Add(Me.cboStat)
        Me.Groupboxdk.Controls.Add(Me.bntSelectOptPro)
        Me.Groupboxdk.Controls.Add(Me.cboType)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.lnkEmp)
        Me.Groupboxdk.Controls.Add(Me.cboEmp)
        Me.Groupboxdk.Controls.Add(Me.btnMultiObject)
        Me.Groupboxdk.Controls.Add(Me.LinkNhomHang)
        Me.Groupboxdk.Controls.Add(Me.LinkProduct)
        Me.Groupboxdk.Controls.Add(Me.LinkNhomKH)
        Me.Groupboxdk.Controls.Add(Me.btnFinNhomHang)
        Me.Groupboxdk.Controls.Add(Me.btnFinProduct)
        Me.Groupboxdk.Controls.Add(Me.btnFinGroupCus)
        Me.Groupboxdk.Controls.Add(Me.btnFinCustomer)
        Me.Groupboxdk.Controls.Add(Me.LinkCustomer)
        Me.Groupboxdk.Controls.Add(Me.chLack)
        Me.Groupboxdk.Controls.Add(Me.cboObjectGroup)
        Me.Groupboxdk.Controls.Add(Me.CmbObject)
        Me.Groupboxdk.Controls.Add(Me.cmbGroup)
        Me.Groupboxdk.Controls.Add(Me.Label8)
        Me.Groupboxdk.Controls.Add(Me.cmbProduct)
        Me.Groupboxdk.Controls.Add(Me.txtnDay)
        Me.Groupboxdk.Controls.Add(Me.cmbComp)
        Me.Groupboxdk.Controls.Add(Me.dtTo)
        Me.Groupboxdk.Controls.Add(Me.Label7)
        Me.Groupboxdk.Controls.Add(Me.cmbUnit)
        Me.Groupboxdk.Controls.Add(Me.Label1)
        Me.Groupboxdk.Controls.Add(Me.dtFrom)
        Me.Groupboxdk.Controls.Add(Me.chkEmpLogin)
        Me.Groupboxdk.Controls.Add(Me.chFinish)
        Me.Groupboxdk.Controls.Add(Me.chAll)
        Me.Groupboxdk.Controls.Add(Me.cmbUnitExt)
        Me.Groupboxdk.Controls.Add(Me.Label2)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 29)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(948, 172)
        Me.Groupboxdk.TabIndex = 25
        '
        'chDefault
        '
        Me.chDefault.AutoSize = True
        Me.chDefault.Checked = True
        Me.chDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chDefault.Location = New System.Drawing.Point(426, 114)
        Me.chDefault.Name = "chDefault"
        Me.chDefault.Size = New System.Drawing.Size(169, 17)
        Me.chDefault.TabIndex = 72
        Me.chDefault.Text = "ĐVT mặc định theo xuất/nhập"
        Me.chDefault.UseVisualStyleBackColor = True
        Me.chDefault.Visible = False
        '
        'chDeposit
        '
        Me.chDeposit.AutoSize = True
        Me.chDeposit.Location = New System.Drawing.Point(208, 9)
        Me.chDeposit.Name = "chDeposit"
        Me.chDeposit.Size = New System.Drawing.Size(158, 17)
        Me.chDeposit.TabIndex = 61
        Me.chDeposit.Text = "Công nợ đã trừ tiền đặt cọc"
        Me.chDeposit.UseVisualStyleBackColor = True
        Me.chDeposit.Visible = False
        '
        'cbobranch
        '
        Me.cbobranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Appearance115.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbobranch.DisplayLayout.Appearance = Appearance115
        Me.cbobranch.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.cbobranch.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cbobranch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbobranch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance124.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance124.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance124.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.GroupByBox.Appearance = Appearance124
        Appearance125.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance125
        Me.cbobranch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance126.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance126.BackColor2 = System.Drawing.SystemColors.Control
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance126.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.PromptAppearance = Appearance126
        Me.cbobranch.DisplayLayout.MaxColScrollRegions = 1
        Me.cbobranch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance127.BackColor = System.Drawing.SystemColors.Window
        Appearance127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbobranch.DisplayLayout.Override.ActiveCellAppearance = Appearance127
        Appearance128.BackColor = System.Drawing.SystemColors.Highlight
        Appearance128.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbobranch.DisplayLayout.Override.ActiveRowAppearance = Appearance128
        Me.cbobranch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbobranch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance129.BackColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.CardAreaAppearance = Appearance129
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Appearance131.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbobranch.DisplayLayout.Override.CellAppearance = Appearance131
        Me.cbobranch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbobranch.DisplayLayout.Override.CellPadding = 0
        Appearance132.BackColor = System.Drawing.SystemColors.Control
        Appearance132.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance132.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance132.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.GroupByRowAppearance = Appearance132
        Appearance133.TextHAlignAsString = "Left"
        Me.cbobranch.DisplayLayout.Override.HeaderAppearance = Appearance133
        Me.cbobranch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cbobranch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance134.BackColor = System.Drawing.SystemColors.Window
        Appearance134.BorderColor = System.Drawing.Color.Silver
        Me.cbobranch.DisplayLayout.Override.RowAppearance = Appearance134
        Me.cbobranch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance135.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbobranch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance135
        Me.cbobranch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbobranch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbobranch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbobranch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbobranch.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbobranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobranch.Location = New System.Drawing.Point(502, 31)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(246, 23)
        Me.cbobranch.TabIndex = 60
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(439, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Ngành"
        '
        'lbCN
        '
        Me.lbCN.AutoSize = True
        Me.lbCN.Location = New System.Drawing.Point(439, 11)
        Me.lbCN.Name = "lbCN"
        Me.lbCN.Size = New System.Drawing.Size(55, 13)
        Me.lbCN.TabIndex = 58
        Me.lbCN.Text = "Chi nhánh"
        Me.lbCN.Visible = False
        '
        'cboCN
        '
        Me.cboCN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCN.FormattingEnabled = True
        Me.cboCN.Location = New System.Drawing.Point(502, 7)
        Me.cboCN.Name = "cboCN"
        Me.cboCN.Size = New System.Drawing.Size(246, 21)
        Me.cboCN.TabIndex = 57
        Me.cboCN.Visible = False
        '
        'lbStat
        '
        Me.lbStat.AutoSize = True
        Me.lbStat.Location = New System.Drawing.Point(208, 35)
        Me.lbStat.Name = "lbStat"
        Me.lbStat.Size = New System.Drawing.Size(56, 13)
        Me.lbStat.TabIndex = 56
        Me.lbStat.Text = "Trạng thái"
        Me.lbStat.Visible = False
        '
        'cboStat
        '
        Me.cboStat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStat.FormattingEnabled = True
        Me.cboStat.Items.AddRange(New Object() {"Tất cả", "Đã duyệt(Chưa xuất)", "Chưa duyệt", "Hoàn thành", "Đang xuất hàng", "Hủy"})
        Me.cboStat.Location = New System.Drawing.Point(272, 31)
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(160, 21)
        Me.cboStat.TabIndex = 55
        Me.cboStat.Visible = False
        '
        'bntSelectOptPro
        '
        Appearance103.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance103.BackColor2 = System.Drawing.Color.White
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance103.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance103.FontData.BoldAsString = "True"
        Appearance103.ForeColor = System.Drawing.Color.Black
        Appearance103.TextHAlignAsString = "Center"
        Appearance103.TextVAlignAsString = "Middle"
        Me.bntSelectOptPro.Appearance = Appearance103
        Me.bntSelectOptPro.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.bntSelectOptPro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance136.BackColor = System.Drawing.Color.Yellow
        Appearance136.BackColor2 = System.Drawing.Color.White
        Appearance136.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.bntSelectOptPro.HotTrackAppearance = Appearance136
        Me.bntSelectOptPro.Location = New System.Drawing.Point(858, 84)
        Me.bntSelectOptPro.Name = "bntSelectOptPro"
        Appearance165.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance165.BackColor2 = System.Drawing.Color.White
        Appearance165.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntSelectOptPro.PressedAppearance = Appearance165
        Me.bntSelectOptPro.Size = New System.Drawing.Size(39, 23)
        Me.bntSelectOptPro.TabIndex = 50
        Me.bntSelectOptPro.Text = "..."
        Me.bntSelectOptPro.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSelectOptPro.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Mẫu 1", "Mẫu 2", "Mẫu 3"})
        Me.cboType.Location = New System.Drawing.Point(229, 143)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(125, 21)
        Me.cboType.TabIndex = 47
        Me.cboType.Visible = False
        '
        'bntPrint
        '
        Appearance92.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance92.BackColor2 = System.Drawing.Color.White
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance92.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance92.FontData.BoldAsString = "True"
        Appearance92.ForeColor = System.Drawing.Color.Black
        Appearance92.Image = My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance92
        Me.bntPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance108.BackColor = System.Drawing.Color.Yellow
        Appearance108.BackColor2 = System.Drawing.Color.White
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.bntPrint.HotTrackAppearance = Appearance108
        Me.bntPrint.Location = New System.Drawing.Point(24, 141)
        Me.bntPrint.Name = "bntPrint"
        Appearance111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance111.BackColor2 = System.Drawing.Color.White
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntPrint.PressedAppearance = Appearance111
        Me.bntPrint.Size = New System.Drawing.Size(155, 25)
        Me.bntPrint.TabIndex = 23
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lnkEmp
        '
        Me.lnkEmp.AutoSize = True
        Me.lnkEmp.Location = New System.Drawing.Point(22, 114)
        Me.lnkEmp.Name = "lnkEmp"
        Me.lnkEmp.Size = New System.Drawing.Size(75, 13)
        Me.lnkEmp.TabIndex = 49
        Me.lnkEmp.TabStop = True
        Me.lnkEmp.Text = "Tên nhân viên"
        '
        'cboEmp
        '
        Me.cboEmp.AutoEdit = False
        Me.cboEmp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance150.BackColor = System.Drawing.SystemColors.Window
        Appearance150.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmp.DisplayLayout.Appearance = Appearance150
        Me.cboEmp.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        Me.cboEmp.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboEmp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance161.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance161.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance161.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance161.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.GroupByBox.Appearance = Appearance161
        Appearance122.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance122
        Me.cboEmp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance123.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance123.BackColor2 = System.Drawing.SystemColors.Control
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance123.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmp.DisplayLayout.GroupByBox.PromptAppearance = Appearance123
        Me.cboEmp.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Appearance130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmp.DisplayLayout.Override.ActiveCellAppearance = Appearance130
        Appearance114.BackColor = System.Drawing.SystemColors.Highlight
        Appearance114.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEmp.DisplayLayout.Override.ActiveRowAppearance = Appearance114
        Me.cboEmp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.Override.CardAreaAppearance = Appearance117
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Appearance118.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmp.DisplayLayout.Override.CellAppearance = Appearance118
        Me.cboEmp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmp.DisplayLayout.Override.CellPadding = 0
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.Override.GroupByRowAppearance = Appearance3
        Appearance110.TextHAlignAsString = "Left"
        Me.cboEmp.DisplayLayout.Override.HeaderAppearance = Appearance110
        Me.cboEmp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cboEmp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Appearance116.BorderColor = System.Drawing.Color.Silver
        Me.cboEmp.DisplayLayout.Override.RowAppearance = Appearance116
        Me.cboEmp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance113.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance113
        Me.cboEmp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmp.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmp.Location = New System.Drawing.Point(111, 112)
        Me.cboEmp.Name = "cboEmp"
        Me.cboEmp.Size = New System.Drawing.Size(243, 23)
        Me.cboEmp.TabIndex = 48
        '
        'btnMultiObject
        '
        Appearance140.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance140.BackColor2 = System.Drawing.Color.White
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance140.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance140.FontData.BoldAsString = "True"
        Appearance140.ForeColor = System.Drawing.Color.Black
        Appearance140.TextHAlignAsString = "Center"
        Appearance140.TextVAlignAsString = "Middle"
        Me.btnMultiObject.Appearance = Appearance140
        Me.btnMultiObject.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnMultiObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance107.BackColor = System.Drawing.Color.Yellow
        Appearance107.BackColor2 = System.Drawing.Color.White
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnMultiObject.HotTrackAppearance = Appearance107
        Me.btnMultiObject.Location = New System.Drawing.Point(387, 84)
        Me.btnMultiObject.Name = "btnMultiObject"
        Appearance109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance109.BackColor2 = System.Drawing.Color.White
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnMultiObject.PressedAppearance = Appearance109
        Me.btnMultiObject.Size = New System.Drawing.Size(51, 23)
        Me.btnMultiObject.TabIndex = 46
        Me.btnMultiObject.Text = "..."
        Me.btnMultiObject.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMultiObject.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkNhomHang
        '
        Me.LinkNhomHang.AutoSize = True
        Me.LinkNhomHang.Location = New System.Drawing.Point(438, 61)
        Me.LinkNhomHang.Name = "LinkNhomHang"
        Me.LinkNhomHang.Size = New System.Drawing.Size(61, 13)
        Me.LinkNhomHang.TabIndex = 45
        Me.LinkNhomHang.TabStop = True
        Me.LinkNhomHang.Text = "Nhóm hàng"
        '
        'LinkProduct
        '
        Me.LinkProduct.AutoSize = True
        Me.LinkProduct.Location = New System.Drawing.Point(439, 88)
        Me.LinkProduct.Name = "LinkProduct"
        Me.LinkProduct.Size = New System.Drawing.Size(53, 13)
        Me.LinkProduct.TabIndex = 44
        Me.LinkProduct.TabStop = True
        Me.LinkProduct.Text = "Hàng hóa"
        '
        'LinkNhomKH
        '
        Me.LinkNhomKH.AutoSize = True
        Me.LinkNhomKH.Location = New System.Drawing.Point(23, 60)
        Me.LinkNhomKH.Name = "LinkNhomKH"
        Me.LinkNhomKH.Size = New System.Drawing.Size(50, 13)
        Me.LinkNhomKH.TabIndex = 43
        Me.LinkNhomKH.TabStop = True
        Me.LinkNhomKH.Text = "Nhóm KH"
        '
        'btnFinNhomHang
        '
        Appearance168.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance168.BackColor2 = System.Drawing.Color.White
        Appearance168.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance168.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance168.FontData.BoldAsString = "True"
        Appearance168.ForeColor = System.Drawing.Color.Black
        Appearance168.Image = My.Resources.Resources.view
        Me.btnFinNhomHang.Appearance = Appearance168
        Me.btnFinNhomHang.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFinNhomHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance162.BackColor = System.Drawing.Color.Yellow
        Appearance162.BackColor2 = System.Drawing.Color.White
        Appearance162.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnFinNhomHang.HotTrackAppearance = Appearance162
        Me.btnFinNhomHang.Location = New System.Drawing.Point(758, 57)
        Me.btnFinNhomHang.Name = "btnFinNhomHang"
        Appearance170.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance170.BackColor2 = System.Drawing.Color.White
        Appearance170.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinNhomHang.PressedAppearance = Appearance170
        Me.btnFinNhomHang.Size = New System.Drawing.Size(28, 23)
        Me.btnFinNhomHang.TabIndex = 42
        Me.btnFinNhomHang.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinNhomHang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFinProduct
        '
        Appearance169.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance169.BackColor2 = System.Drawing.Color.White
        Appearance169.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance169.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance169.FontData.BoldAsString = "True"
        Appearance169.ForeColor = System.Drawing.Color.Black
        Appearance169.Image = My.Resources.Resources.view
        Me.btnFinProduct.Appearance = Appearance169
        Me.btnFinProduct.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFinProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance171.BackColor = System.Drawing.Color.Yellow
        Appearance171.BackColor2 = System.Drawing.Color.White
        Appearance171.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnFinProduct.HotTrackAppearance = Appearance171
        Me.btnFinProduct.Location = New System.Drawing.Point(758, 84)
        Me.btnFinProduct.Name = "btnFinProduct"
        Appearance172.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance172.BackColor2 = System.Drawing.Color.White
        Appearance172.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinProduct.PressedAppearance = Appearance172
        Me.btnFinProduct.Size = New System.Drawing.Size(28, 23)
        Me.btnFinProduct.TabIndex = 42
        Me.btnFinProduct.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinProduct.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFinGroupCus
        '
        Appearance104.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance104.BackColor2 = System.Drawing.Color.White
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance104.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance104.FontData.BoldAsString = "True"
        Appearance104.ForeColor = System.Drawing.Color.Black
        Appearance104.Image = My.Resources.Resources.view
        Me.btnFinGroupCus.Appearance = Appearance104
        Me.btnFinGroupCus.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFinGroupCus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance106.BackColor = System.Drawing.Color.Yellow
        Appearance106.BackColor2 = System.Drawing.Color.White
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnFinGroupCus.HotTrackAppearance = Appearance106
        Me.btnFinGroupCus.Location = New System.Drawing.Point(357, 57)
        Me.btnFinGroupCus.Name = "btnFinGroupCus"
        Appearance166.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance166.BackColor2 = System.Drawing.Color.White
        Appearance166.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinGroupCus.PressedAppearance = Appearance166
        Me.btnFinGroupCus.Size = New System.Drawing.Size(28, 23)
        Me.btnFinGroupCus.TabIndex = 42
        Me.btnFinGroupCus.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinGroupCus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFinCustomer
        '
        Appearance105.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance105.BackColor2 = System.Drawing.Color.White
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance105.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance105.FontData.BoldAsString = "True"
        Appearance105.ForeColor = System.Drawing.Color.Black
        Appearance105.Image = My.Resources.Resources.view
        Me.btnFinCustomer.Appearance = Appearance105
        Me.btnFinCustomer.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFinCustomer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance93.BackColor = System.Drawing.Color.Yellow
        Appearance93.BackColor2 = System.Drawing.Color.White
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnFinCustomer.HotTrackAppearance = Appearance93
        Me.btnFinCustomer.Location = New System.Drawing.Point(357, 84)
        Me.btnFinCustomer.Name = "btnFinCustomer"
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance101.BackColor2 = System.Drawing.Color.White
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinCustomer.PressedAppearance = Appearance101
        Me.btnFinCustomer.Size = New System.Drawing.Size(28, 23)
        Me.btnFinCustomer.TabIndex = 42
        Me.btnFinCustomer.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinCustomer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkCustomer
        '
        Me.LinkCustomer.AutoSize = True
        Me.LinkCustomer.Location = New System.Drawing.Point(22, 86)
        Me.LinkCustomer.Name = "LinkCustomer"
        Me.LinkCustomer.Size = New System.Drawing.Size(63, 13)
        Me.LinkCustomer.TabIndex = 41
        Me.LinkCustomer.TabStop = True
        Me.LinkCustomer.Text = "Khách hàng"
        '
        'chLack
        '
        Me.chLack.AutoSize = True
        Me.chLack.Location = New System.Drawing.Point(297, 10)
        Me.chLack.Name = "chLack"
        Me.chLack.Size = New System.Drawing.Size(96, 17)
        Me.chLack.TabIndex = 40
        Me.chLack.Text = "Chưa xuất hết"
        Me.chLack.UseVisualStyleBackColor = True
        '
        'cboObjectGroup
        '
        Me.cboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance151.BackColor = System.Drawing.SystemColors.Window
        Appearance151.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjectGroup.DisplayLayout.Appearance = Appearance151
        Me.cboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand15.ColHeadersVisible = False
        Me.cboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand15)
        Me.cboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance152.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance152.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance152.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance152.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance152
        Appearance153.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance153
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance154.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance154.BackColor2 = System.Drawing.SystemColors.Control
        Appearance154.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance154.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance154
        Me.cboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance155.BackColor = System.Drawing.SystemColors.Window
        Appearance155.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance155
        Appearance156.BackColor = System.Drawing.SystemColors.Highlight
        Appearance156.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance156
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance157.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance157
        Appearance158.BorderColor = System.Drawing.Color.Silver
        Appearance158.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance158
        Me.cboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance159.BackColor = System.Drawing.SystemColors.Control
        Appearance159.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance159.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance159.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance159
        Appearance160.TextHAlignAsString = "Left"
        Me.cboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance160
        Me.cboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Appearance112.BorderColor = System.Drawing.Color.Silver
        Me.cboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance112
        Me.cboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance119.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance119
        Me.cboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjectGroup.Location = New System.Drawing.Point(111, 57)
        Me.cboObjectGroup.Name = "cboObjectGroup"
        Me.cboObjectGroup.Size = New System.Drawing.Size(243, 23)
        Me.cboObjectGroup.TabIndex = 24
        '
        'chkEmpLogin
        '
        Me.chkEmpLogin.AutoSize = True
        Me.chkEmpLogin.Location = New System.Drawing.Point(387, 147)
        Me.chkEmpLogin.Name = "chkEmpLogin"
        Me.chkEmpLogin.Size = New System.Drawing.Size(209, 17)
        Me.chkEmpLogin.TabIndex = 4
        Me.chkEmpLogin.Text = "Lọc theo nhân viên của user tạo phiếu"
        Me.chkEmpLogin.UseVisualStyleBackColor = True
        Me.chkEmpLogin.Visible = False
        '
        'chFinish
        '
        Me.chFinish.AutoSize = True
        Me.chFinish.Location = New System.Drawing.Point(209, 10)
        Me.chFinish.Name = "chFinish"
        Me.chFinish.Size = New System.Drawing.Size(82, 17)
        Me.chFinish.TabIndex = 4
        Me.chFinish.Text = "Hoàn thành"
        Me.chFinish.UseVisualStyleBackColor = True
        Me.chFinish.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(9, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Chọn điều kiện"
        '
        'bntRefresh
        '
        Appearance94.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance94.BackColor2 = System.Drawing.Color.White
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance94.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance94.FontData.BoldAsString = "True"
        Appearance94.ForeColor = System.Drawing.Color.Black
        Appearance94.Image = My.Resources.Resources.view
        Me.bntRefresh.Appearance = Appearance94
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance95.BackColor = System.Drawing.Color.Yellow
        Appearance95.BackColor2 = System.Drawing.Color.White
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.bntRefresh.HotTrackAppearance = Appearance95
        Me.bntRefresh.Location = New System.Drawing.Point(285, 5)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance96.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance96.BackColor2 = System.Drawing.Color.White
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntRefresh.PressedAppearance = Appearance96
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 22
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.lstFunc)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(15, 30, 5, 0)
        Me.Panel3.Size = New System.Drawing.Size(354, 395)
        Me.Panel3.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label10.Location = New System.Drawing.Point(9, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 23)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Chọn báo cáo"
        '
        'lstFunc
        '
        Me.lstFunc.BackColor = System.Drawing.Color.AliceBlue
        Me.lstFunc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFunc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFunc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFunc.FormattingEnabled = True
        Me.lstFunc.ItemHeight = 16
        Me.lstFunc.Location = New System.Drawing.Point(15, 30)
        Me.lstFunc.Name = "lstFunc"
        Me.lstFunc.Size = New System.Drawing.Size(334, 352)
        Me.lstFunc.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.pic1)
        Me.Panel4.Controls.Add(Me.UltraLabel5)
        Me.Panel4.Controls.Add(Me.UltraLabel4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(354, 24)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(594, 395)
        Me.Panel4.TabIndex = 16
        '
        'pic1
        '
        Me.pic1.AllowDrop = True
        Appearance244.AlphaLevel = CType(30, Short)
        Appearance244.BackColor = System.Drawing.Color.Transparent
        Appearance244.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance244.ImageBackgroundAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance244.ImageBackgroundOrigin = CType(3, Infragistics.Win.ImageBackgroundOrigin)
        Appearance244.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Appearance244.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance244.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.pic1.Appearance = Appearance244
        Me.pic1.AutoSize = True
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.pic1.Size = New System.Drawing.Size(586, 385)
        Me.pic1.TabIndex = 17
        '
        'UltraLabel5
        '
        Appearance243.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance243
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(586, 10)
        Me.UltraLabel5.TabIndex = 16
        '
        'UltraLabel4
        '
        Appearance176.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance176
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(586, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 395)
        Me.UltraLabel4.TabIndex = 15
        '
        'frmReportOfOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(948, 650)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmReportOfOrder"
        Me.Text = "frmReportOfOrder"
        CType(Me.cmbUnitExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupboxdk.ResumeLayout(False)
        Me.Groupboxdk.PerformLayout()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
