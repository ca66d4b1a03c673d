Partial Class frmReportOfImport
    Inherits System.Windows.Forms.Form

    'Note: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtnDay = New System.Windows.Forms.TextBox()
        Me.cmbComp = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chAll = New System.Windows.Forms.CheckBox()
        Me.cmbUnitExt = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.cmbProduct = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.CmbObject = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Groupboxdk = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chDefault = New System.Windows.Forms.CheckBox()
        Me.chDeposit = New System.Windows.Forms.CheckBox()
        Me.cbobranch = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbCN = New System.Windows.Forms.Label()
        Me.cboCN = New System.Windows.Forms.ComboBox()
        Me.lbStat = New System.Windows.Forms.Label()
        Me.cboStat = New System.Windows.Forms.ComboBox()
        Me.bntSelectOptPro = New Infragistics.Win.Misc.UltraButton()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.btnMultiObject = New Infragistics.Win.Misc.UltraButton()
        Me.btnFinGroupPro = New Infragistics.Win.Misc.UltraButton()
        Me.LinkGroupProduct = New System.Windows.Forms.LinkLabel()
        Me.btnFinProduct = New Infragistics.Win.Misc.UltraButton()
        Me.LinkProduct = New System.Windows.Forms.LinkLabel()
        Me.btnFinNCC = New Infragistics.Win.Misc.UltraButton()
        Me.LinkNCC = New System.Windows.Forms.LinkLabel()
        Me.btnFinSupplier = New Infragistics.Win.Misc.UltraButton()
        Me.LinkNhomNCC = New System.Windows.Forms.LinkLabel()
        Me.chLack = New System.Windows.Forms.CheckBox()
        Me.chFinish = New System.Windows.Forms.CheckBox()
        Me.cboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton()
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblOpenfile = New System.Windows.Forms.LinkLabel()
        Me.lblPicvidu = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstFunc = New System.Windows.Forms.ListBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.cmbUnitExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupboxdk.SuspendLayout()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(353, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Ngày"
        Me.Label8.Visible = False
        '
        'txtnDay
        '
        Me.txtnDay.Location = New System.Drawing.Point(305, 32)
        Me.txtnDay.Name = "txtnDay"
        Me.txtnDay.Size = New System.Drawing.Size(44, 21)
        Me.txtnDay.TabIndex = 14
        Me.txtnDay.Text = "0"
        Me.txtnDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtnDay.Visible = False
        '
        'cmbComp
        '
        Me.cmbComp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComp.FormattingEnabled = True
        Me.cmbComp.Items.AddRange(New Object() {">", "=", "<"})
        Me.cmbComp.Location = New System.Drawing.Point(253, 32)
        Me.cmbComp.Name = "cmbComp"
        Me.cmbComp.Size = New System.Drawing.Size(49, 21)
        Me.cmbComp.TabIndex = 13
        Me.cmbComp.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(191, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Quá hạn"
        Me.Label7.Visible = False
        '
        'chAll
        '
        Me.chAll.AutoSize = True
        Me.chAll.Location = New System.Drawing.Point(798, 59)
        Me.chAll.Name = "chAll"
        Me.chAll.Size = New System.Drawing.Size(56, 17)
        Me.chAll.TabIndex = 4
        Me.chAll.Text = "Tất cả"
        Me.chAll.UseVisualStyleBackColor = True
        '
        'cmbUnitExt
        '
        Me.cmbUnitExt.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbUnitExt.DisplayLayout.Appearance = Appearance1
        Me.cmbUnitExt.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbUnitExt.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbUnitExt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbUnitExt.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbUnitExt.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cmbUnitExt.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbUnitExt.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cmbUnitExt.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbUnitExt.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbUnitExt.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbUnitExt.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cmbUnitExt.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbUnitExt.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbUnitExt.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cmbUnitExt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbUnitExt.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cmbUnitExt.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cmbUnitExt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbUnitExt.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cmbUnitExt.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cmbUnitExt.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbUnitExt.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cmbUnitExt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbUnitExt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbUnitExt.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbUnitExt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbUnitExt.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbUnitExt.Enabled = False
        Me.cmbUnitExt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnitExt.Location = New System.Drawing.Point(656, 80)
        Me.cmbUnitExt.Name = "cmbUnitExt"
        Me.cmbUnitExt.Size = New System.Drawing.Size(109, 23)
        Me.cmbUnitExt.TabIndex = 6
        Me.cmbUnitExt.Visible = False
        '
        'cmbUnit
        '
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.Enabled = False
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Items.AddRange(New Object() {"Xuất", "Nhập", "Tồn", "Chính"})
        Me.cmbUnit.Location = New System.Drawing.Point(656, 82)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(109, 21)
        Me.cmbUnit.TabIndex = 11
        Me.cmbUnit.Visible = False
        '
        'cmbProduct
        '
        Me.cmbProduct.AutoEdit = False
        Me.cmbProduct.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProduct.DisplayLayout.Appearance = Appearance13
        Me.cmbProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cmbProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProduct.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cmbProduct.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.cmbProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.cmbProduct.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProduct.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProduct.DisplayLayout.Override.CellAppearance = Appearance20
        Me.cmbProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbProduct.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.cmbProduct.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cmbProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbProduct.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.cmbProduct.DisplayLayout.Override.RowAppearance = Appearance23
        Me.cmbProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProduct.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.cmbProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProduct.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.Location = New System.Drawing.Point(528, 56)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Size = New System.Drawing.Size(237, 23)
        Me.cmbProduct.TabIndex = 5
        '
        'cmbGroup
        '
        Me.cmbGroup.AutoEdit = False
        Me.cmbGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbGroup.DisplayLayout.Appearance = Appearance25
        Me.cmbGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cmbGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cmbGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.cmbGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.cmbGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.cmbGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbGroup.DisplayLayout.Override.CellAppearance = Appearance32
        Me.cmbGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbGroup.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.cmbGroup.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cmbGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.cmbGroup.DisplayLayout.Override.RowAppearance = Appearance35
        Me.cmbGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cmbGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGroup.Location = New System.Drawing.Point(528, 29)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(237, 23)
        Me.cmbGroup.TabIndex = 3
        '
        'CmbObject
        '
        Me.CmbObject.AutoEdit = False
        Me.CmbObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbObject.DisplayLayout.Appearance = Appearance37
        Me.CmbObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.CmbObject.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.CmbObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CmbObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.CmbObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.CmbObject.DisplayLayout.MaxColScrollRegions = 1
        Me.CmbObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbObject.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CmbObject.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.CmbObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CmbObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CmbObject.DisplayLayout.Override.CellAppearance = Appearance44
        Me.CmbObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CmbObject.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.CmbObject.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.CmbObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CmbObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.CmbObject.DisplayLayout.Override.RowAppearance = Appearance47
        Me.CmbObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmbObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.CmbObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CmbObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CmbObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CmbObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CmbObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbObject.Location = New System.Drawing.Point(96, 82)
        Me.CmbObject.Name = "CmbObject"
        Me.CmbObject.Size = New System.Drawing.Size(286, 23)
        Me.CmbObject.TabIndex = 2
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(96, 31)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(91, 21)
        Me.dtTo.TabIndex = 1
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(96, 7)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(91, 21)
        Me.dtFrom.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Đến ngày"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Từ ngày"
        '
        'UltraLabel1
        '
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.FontData.SizeInPoints = 12.0!
        Appearance49.ForeColor = System.Drawing.Color.Black
        Appearance49.Image = My.Resources.Resources._1243841517_chart_add
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance49
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(994, 24)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Báo cáo mua hàng"
        '
        'UltraLabel2
        '
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance50.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.FontData.SizeInPoints = 8.0!
        Appearance50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance50
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 714)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(994, 30)
        Me.UltraLabel2.TabIndex = 12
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
        Me.Groupboxdk.Controls.Add(Me.btnMultiObject)
        Me.Groupboxdk.Controls.Add(Me.btnFinGroupPro)
        Me.Groupboxdk.Controls.Add(Me.LinkGroupProduct)
        Me.Groupboxdk.Controls.Add(Me.btnFinProduct)
        Me.Groupboxdk.Controls.Add(Me.LinkProduct)
        Me.Groupboxdk.Controls.Add(Me.btnFinNCC)
        Me.Groupboxdk.Controls.Add(Me.LinkNCC)
        Me.Groupboxdk.Controls.Add(Me.btnFinSupplier)
        Me.Groupboxdk.Controls.Add(Me.LinkNhomNCC)
        Me.Groupboxdk.Controls.Add(Me.chLack)
        Me.Groupboxdk.Controls.Add(Me.chFinish)
        Me.Groupboxdk.Controls.Add(Me.cboObjectGroup)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.dtTo)
        Me.Groupboxdk.Controls.Add(Me.CmbObject)
        Me.Groupboxdk.Controls.Add(Me.dtFrom)
        Me.Groupboxdk.Controls.Add(Me.Label2)
        Me.Groupboxdk.Controls.Add(Me.Label8)
        Me.Groupboxdk.Controls.Add(Me.chAll)
        Me.Groupboxdk.Controls.Add(Me.Label7)
        Me.Groupboxdk.Controls.Add(Me.cmbUnitExt)
        Me.Groupboxdk.Controls.Add(Me.txtnDay)
        Me.Groupboxdk.Controls.Add(Me.cmbUnit)
        Me.Groupboxdk.Controls.Add(Me.Label1)
        Me.Groupboxdk.Controls.Add(Me.cmbComp)
        Me.Groupboxdk.Controls.Add(Me.cmbGroup)
        Me.Groupboxdk.Controls.Add(Me.cmbProduct)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 34)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(994, 168)
        Me.Groupboxdk.TabIndex = 16
        '
        'chDefault
        '
        Me.chDefault.AutoSize = True
        Me.chDefault.Checked = True
        Me.chDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chDefault.Location = New System.Drawing.Point(469, 86)
        Me.chDefault.Name = "chDefault"
        Me.chDefault.Size = New System.Drawing.Size(168, 17)
        Me.chDefault.TabIndex = 71
        Me.chDefault.Text = "ĐVT mặc định theo nhập xuất"
        Me.chDefault.UseVisualStyleBackColor = True
        '
        'chDeposit
        '
        Me.chDeposit.AutoSize = True
        Me.chDeposit.Location = New System.Drawing.Point(194, 10)
        Me.chDeposit.Name = "chDeposit"
        Me.chDeposit.Size = New System.Drawing.Size(158, 17)
        Me.chDeposit.TabIndex = 70
        Me.chDeposit.Text = "Công nợ đã trừ tiền đặt cọc"
        Me.chDeposit.UseVisualStyleBackColor = True
        Me.chDeposit.Visible = False
        '
        'cbobranch
        '
        Me.cbobranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbobranch.DisplayLayout.Appearance = Appearance51
        Me.cbobranch.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.ColHeadersVisible = False
        Me.cbobranch.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cbobranch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbobranch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.GroupByBox.Appearance = Appearance52
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance53
        Me.cbobranch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance54.BackColor2 = System.Drawing.SystemColors.Control
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.PromptAppearance = Appearance54
        Me.cbobranch.DisplayLayout.MaxColScrollRegions = 1
        Me.cbobranch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbobranch.DisplayLayout.Override.ActiveCellAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.SystemColors.Highlight
        Appearance56.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbobranch.DisplayLayout.Override.ActiveRowAppearance = Appearance56
        Me.cbobranch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbobranch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.CardAreaAppearance = Appearance57
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbobranch.DisplayLayout.Override.CellAppearance = Appearance58
        Me.cbobranch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbobranch.DisplayLayout.Override.CellPadding = 0
        Appearance59.BackColor = System.Drawing.SystemColors.Control
        Appearance59.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance59.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.GroupByRowAppearance = Appearance59
        Appearance60.TextHAlignAsString = "Left"
        Me.cbobranch.DisplayLayout.Override.HeaderAppearance = Appearance60
        Me.cbobranch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbobranch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Me.cbobranch.DisplayLayout.Override.RowAppearance = Appearance61
        Me.cbobranch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbobranch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance62
        Me.cbobranch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbobranch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbobranch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbobranch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbobranch.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbobranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobranch.Location = New System.Drawing.Point(528, 1)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(237, 23)
        Me.cbobranch.TabIndex = 69
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(462, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Ngành hàng"
        '
        'lbCN
        '
        Me.lbCN.AutoSize = True
        Me.lbCN.Location = New System.Drawing.Point(19, 113)
        Me.lbCN.Name = "lbCN"
        Me.lbCN.Size = New System.Drawing.Size(55, 13)
        Me.lbCN.TabIndex = 67
        Me.lbCN.Text = "Chi nhánh"
        Me.lbCN.Visible = False
        '
        'cboCN
        '
        Me.cboCN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCN.FormattingEnabled = True
        Me.cboCN.Location = New System.Drawing.Point(96, 110)
        Me.cboCN.Name = "cboCN"
        Me.cboCN.Size = New System.Drawing.Size(163, 21)
        Me.cboCN.TabIndex = 66
        Me.cboCN.Visible = False
        '
        'lbStat
        '
        Me.lbStat.AutoSize = True
        Me.lbStat.Location = New System.Drawing.Point(193, 36)
        Me.lbStat.Name = "lbStat"
        Me.lbStat.Size = New System.Drawing.Size(56, 13)
        Me.lbStat.TabIndex = 65
        Me.lbStat.Text = "Trạng thái"
        Me.lbStat.Visible = False
        '
        'cboStat
        '
        Me.cboStat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStat.FormattingEnabled = True
        Me.cboStat.Items.AddRange(New Object() {"Tất cả", "Đã duyệt(Chưa nhập)", "Chưa duyệt", "Hoàn thành", "Đang nhập hàng", "Hủy"})
        Me.cboStat.Location = New System.Drawing.Point(253, 32)
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(128, 21)
        Me.cboStat.TabIndex = 64
        Me.cboStat.Visible = False
        '
        'bntSelectOptPro
        '
        Appearance63.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance63.BackColor2 = System.Drawing.Color.White
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance63.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance63.FontData.BoldAsString = "True"
        Appearance63.ForeColor = System.Drawing.Color.Black
        Appearance63.TextHAlignAsString = "Center"
        Appearance63.TextVAlignAsString = "Middle"
        Me.bntSelectOptPro.Appearance = Appearance63
        Me.bntSelectOptPro.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntSelectOptPro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance64.BackColor = System.Drawing.Color.Yellow
        Appearance64.BackColor2 = System.Drawing.Color.White
        Appearance64.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntSelectOptPro.HotTrackAppearance = Appearance64
        Me.bntSelectOptPro.Location = New System.Drawing.Point(860, 55)
        Me.bntSelectOptPro.Name = "bntSelectOptPro"
        Appearance65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance65.BackColor2 = System.Drawing.Color.White
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntSelectOptPro.PressedAppearance = Appearance65
        Me.bntSelectOptPro.Size = New System.Drawing.Size(41, 23)
        Me.bntSelectOptPro.TabIndex = 59
        Me.bntSelectOptPro.Text = "..."
        Me.ToolTip1.SetToolTip(Me.bntSelectOptPro, "Chọn từng mặt hàng")
        Me.bntSelectOptPro.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSelectOptPro.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Mẫu 1", "Mẫu 2"})
        Me.cboType.Location = New System.Drawing.Point(183, 140)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(76, 21)
        Me.cboType.TabIndex = 58
        Me.cboType.Visible = False
        '
        'btnMultiObject
        '
        Appearance66.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance66.BackColor2 = System.Drawing.Color.White
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance66.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.ForeColor = System.Drawing.Color.Black
        Appearance66.TextHAlignAsString = "Center"
        Appearance66.TextVAlignAsString = "Middle"
        Me.btnMultiObject.Appearance = Appearance66
        Me.btnMultiObject.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnMultiObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance67.BackColor = System.Drawing.Color.Yellow
        Appearance67.BackColor2 = System.Drawing.Color.White
        Appearance67.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnMultiObject.HotTrackAppearance = Appearance67
        Me.btnMultiObject.Location = New System.Drawing.Point(416, 82)
        Me.btnMultiObject.Name = "btnMultiObject"
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance68.BackColor2 = System.Drawing.Color.White
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnMultiObject.PressedAppearance = Appearance68
        Me.btnMultiObject.Size = New System.Drawing.Size(41, 23)
        Me.btnMultiObject.TabIndex = 57
        Me.btnMultiObject.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnMultiObject, "Chọn từng nhà cung cấp")
        Me.btnMultiObject.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMultiObject.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFinGroupPro
        '
        Appearance69.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance69.BackColor2 = System.Drawing.Color.White
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance69.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance69.FontData.BoldAsString = "True"
        Appearance69.ForeColor = System.Drawing.Color.Black
        Appearance69.Image = My.Resources.Resources.view
        Me.btnFinGroupPro.Appearance = Appearance69
        Me.btnFinGroupPro.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinGroupPro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance70.BackColor = System.Drawing.Color.Yellow
        Appearance70.BackColor2 = System.Drawing.Color.White
        Appearance70.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinGroupPro.HotTrackAppearance = Appearance70
        Me.btnFinGroupPro.Location = New System.Drawing.Point(767, 29)
        Me.btnFinGroupPro.Name = "btnFinGroupPro"
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.White
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinGroupPro.PressedAppearance = Appearance71
        Me.btnFinGroupPro.Size = New System.Drawing.Size(28, 23)
        Me.btnFinGroupPro.TabIndex = 56
        Me.btnFinGroupPro.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinGroupPro.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkGroupProduct
        '
        Me.LinkGroupProduct.AutoSize = True
        Me.LinkGroupProduct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LinkGroupProduct.Location = New System.Drawing.Point(466, 33)
        Me.LinkGroupProduct.Name = "LinkGroupProduct"
        Me.LinkGroupProduct.Size = New System.Drawing.Size(61, 13)
        Me.LinkGroupProduct.TabIndex = 55
        Me.LinkGroupProduct.TabStop = True
        Me.LinkGroupProduct.Text = "Nhóm hàng"
        '
        'btnFinProduct
        '
        Appearance72.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance72.BackColor2 = System.Drawing.Color.White
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance72.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.ForeColor = System.Drawing.Color.Black
        Appearance72.Image = My.Resources.Resources.view
        Me.btnFinProduct.Appearance = Appearance72
        Me.btnFinProduct.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance73.BackColor = System.Drawing.Color.Yellow
        Appearance73.BackColor2 = System.Drawing.Color.White
        Appearance73.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinProduct.HotTrackAppearance = Appearance73
        Me.btnFinProduct.Location = New System.Drawing.Point(767, 56)
        Me.btnFinProduct.Name = "btnFinProduct"
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance74.BackColor2 = System.Drawing.Color.White
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinProduct.PressedAppearance = Appearance74
        Me.btnFinProduct.Size = New System.Drawing.Size(28, 23)
        Me.btnFinProduct.TabIndex = 54
        Me.btnFinProduct.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinProduct.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkProduct
        '
        Me.LinkProduct.AutoSize = True
        Me.LinkProduct.Location = New System.Drawing.Point(466, 60)
        Me.LinkProduct.Name = "LinkProduct"
        Me.LinkProduct.Size = New System.Drawing.Size(53, 13)
        Me.LinkProduct.TabIndex = 53
        Me.LinkProduct.TabStop = True
        Me.LinkProduct.Text = "Hàng hóa"
        '
        'btnFinNCC
        '
        Appearance75.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance75.BackColor2 = System.Drawing.Color.White
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance75.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.ForeColor = System.Drawing.Color.Black
        Appearance75.Image = My.Resources.Resources.view
        Me.btnFinNCC.Appearance = Appearance75
        Me.btnFinNCC.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinNCC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance76.BackColor = System.Drawing.Color.Yellow
        Appearance76.BackColor2 = System.Drawing.Color.White
        Appearance76.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinNCC.HotTrackAppearance = Appearance76
        Me.btnFinNCC.Location = New System.Drawing.Point(386, 82)
        Me.btnFinNCC.Name = "btnFinNCC"
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.White
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinNCC.PressedAppearance = Appearance77
        Me.btnFinNCC.Size = New System.Drawing.Size(28, 23)
        Me.btnFinNCC.TabIndex = 52
        Me.btnFinNCC.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinNCC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkNCC
        '
        Me.LinkNCC.AutoSize = True
        Me.LinkNCC.Location = New System.Drawing.Point(17, 87)
        Me.LinkNCC.Name = "LinkNCC"
        Me.LinkNCC.Size = New System.Drawing.Size(72, 13)
        Me.LinkNCC.TabIndex = 51
        Me.LinkNCC.TabStop = True
        Me.LinkNCC.Text = "Nhà cung cấp"
        '
        'btnFinSupplier
        '
        Appearance78.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance78.BackColor2 = System.Drawing.Color.White
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance78.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance78.FontData.BoldAsString = "True"
        Appearance78.ForeColor = System.Drawing.Color.Black
        Appearance78.Image = My.Resources.Resources.view
        Me.btnFinSupplier.Appearance = Appearance78
        Me.btnFinSupplier.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinSupplier.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance79.BackColor = System.Drawing.Color.Yellow
        Appearance79.BackColor2 = System.Drawing.Color.White
        Appearance79.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinSupplier.HotTrackAppearance = Appearance79
        Me.btnFinSupplier.Location = New System.Drawing.Point(386, 55)
        Me.btnFinSupplier.Name = "btnFinSupplier"
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance80.BackColor2 = System.Drawing.Color.White
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinSupplier.PressedAppearance = Appearance80
        Me.btnFinSupplier.Size = New System.Drawing.Size(28, 23)
        Me.btnFinSupplier.TabIndex = 50
        Me.btnFinSupplier.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinSupplier.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkNhomNCC
        '
        Me.LinkNhomNCC.AutoSize = True
        Me.LinkNhomNCC.Location = New System.Drawing.Point(17, 59)
        Me.LinkNhomNCC.Name = "LinkNhomNCC"
        Me.LinkNhomNCC.Size = New System.Drawing.Size(58, 13)
        Me.LinkNhomNCC.TabIndex = 40
        Me.LinkNhomNCC.TabStop = True
        Me.LinkNhomNCC.Text = "Nhóm NCC"
        '
        'chLack
        '
        Me.chLack.AutoSize = True
        Me.chLack.Location = New System.Drawing.Point(283, 10)
        Me.chLack.Name = "chLack"
        Me.chLack.Size = New System.Drawing.Size(98, 17)
        Me.chLack.TabIndex = 39
        Me.chLack.Text = "Chưa nhập hết"
        Me.chLack.UseVisualStyleBackColor = True
        '
        'chFinish
        '
        Me.chFinish.AutoSize = True
        Me.chFinish.Location = New System.Drawing.Point(195, 10)
        Me.chFinish.Name = "chFinish"
        Me.chFinish.Size = New System.Drawing.Size(82, 17)
        Me.chFinish.TabIndex = 38
        Me.chFinish.Text = "Hoàn thành"
        Me.chFinish.UseVisualStyleBackColor = True
        Me.chFinish.Visible = False
        '
        'cboObjectGroup
        '
        Me.cboObjectGroup.AutoEdit = False
        Me.cboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjectGroup.DisplayLayout.Appearance = Appearance81
        Me.cboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        Me.cboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance82.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance82.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance82
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance83
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance84.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance84.BackColor2 = System.Drawing.SystemColors.Control
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance84
        Me.cboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.SystemColors.Highlight
        Appearance86.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance86
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance87
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Appearance88.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance88
        Me.cboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance89.BackColor = System.Drawing.SystemColors.Control
        Appearance89.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance89.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance89.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance89
        Appearance90.TextHAlignAsString = "Left"
        Me.cboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance90
        Me.cboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.Color.Silver
        Me.cboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance91
        Me.cboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance92
        Me.cboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjectGroup.Location = New System.Drawing.Point(96, 55)
        Me.cboObjectGroup.Name = "cboObjectGroup"
        Me.cboObjectGroup.Size = New System.Drawing.Size(287, 23)
        Me.cboObjectGroup.TabIndex = 25
        '
        'bntPrint
        '
        Appearance93.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance93.BackColor2 = System.Drawing.Color.White
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance93.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance93.FontData.BoldAsString = "True"
        Appearance93.ForeColor = System.Drawing.Color.Black
        Appearance93.Image = My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance93
        Me.bntPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance94.BackColor = System.Drawing.Color.Yellow
        Appearance94.BackColor2 = System.Drawing.Color.White
        Appearance94.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntPrint.HotTrackAppearance = Appearance94
        Me.bntPrint.Location = New System.Drawing.Point(19, 140)
        Me.bntPrint.Name = "bntPrint"
        Appearance95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance95.BackColor2 = System.Drawing.Color.White
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntPrint.PressedAppearance = Appearance95
        Me.bntPrint.Size = New System.Drawing.Size(158, 25)
        Me.bntPrint.TabIndex = 23
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntRefresh
        '
        Appearance96.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance96.BackColor2 = System.Drawing.Color.White
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance96.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance96.FontData.BoldAsString = "True"
        Appearance96.ForeColor = System.Drawing.Color.Black
        Appearance96.Image = My.Resources.Resources.view
        Me.bntRefresh.Appearance = Appearance96
        Me.bntRefresh.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance97.BackColor = System.Drawing.Color.Yellow
        Appearance97.BackColor2 = System.Drawing.Color.White
        Appearance97.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntRefresh.HotTrackAppearance = Appearance97
        Me.bntRefresh.Location = New System.Drawing.Point(286, 3)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance98.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance98.BackColor2 = System.Drawing.Color.White
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntRefresh.PressedAppearance = Appearance98
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 22
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(12, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Chọn điều kiện"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(151, 23)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "  Chọn báo cáo"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(286, 28)
        Me.Panel3.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.lblOpenfile)
        Me.Panel4.Controls.Add(Me.lblPicvidu)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Groupboxdk)
        Me.Panel4.Controls.Add(Me.bntRefresh)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 512)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(994, 202)
        Me.Panel4.TabIndex = 19
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(790, 5)
        Me.lblOpenfile.Name = "lblOpenfile"
        Me.lblOpenfile.Size = New System.Drawing.Size(74, 13)
        Me.lblOpenfile.TabIndex = 28
        Me.lblOpenfile.TabStop = True
        Me.lblOpenfile.Text = "Mở file Report"
        '
        'lblPicvidu
        '
        Me.lblPicvidu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPicvidu.AutoSize = True
        Me.lblPicvidu.Location = New System.Drawing.Point(905, 3)
        Me.lblPicvidu.Name = "lblPicvidu"
        Me.lblPicvidu.Size = New System.Drawing.Size(81, 13)
        Me.lblPicvidu.TabIndex = 21
        Me.lblPicvidu.TabStop = True
        Me.lblPicvidu.Text = "Chọn hình ví dụ"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lstFunc)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 488)
        Me.Panel1.TabIndex = 20
        '
        'lstFunc
        '
        Me.lstFunc.BackColor = System.Drawing.Color.AliceBlue
        Me.lstFunc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFunc.Dock = System.Windows.Forms.DockStyle.Right
        Me.lstFunc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFunc.FormattingEnabled = True
        Me.lstFunc.ItemHeight = 16
        Me.lstFunc.Location = New System.Drawing.Point(15, 28)
        Me.lstFunc.Name = "lstFunc"
        Me.lstFunc.Size = New System.Drawing.Size(271, 448)
        Me.lstFunc.TabIndex = 18
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.pic1)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(286, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(708, 488)
        Me.Panel2.TabIndex = 21
        '
        'pic1
        '
        Me.pic1.AllowDrop = True
        Appearance99.AlphaLevel = CType(30, Short)
        Appearance99.BackColor = System.Drawing.Color.Transparent
        Appearance99.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance99.ImageBackgroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance99.ImageBackgroundOrigin = CType(3, Infragistics.Win.ImageBackgroundOrigin)
        Appearance99.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance99.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance99.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.pic1.Appearance = Appearance99
        Me.pic1.AutoSize = True
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.pic1.Size = New System.Drawing.Size(700, 478)
        Me.pic1.TabIndex = 21
        '
        'UltraLabel5
        '
        Appearance100.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance100
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(700, 10)
        Me.UltraLabel5.TabIndex = 20
        '
        'UltraLabel4
        '
        Appearance101.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance101
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(700, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 488)
        Me.UltraLabel4.TabIndex = 19
        '
        'frmReportOfImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(994, 744)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmReportOfImport"
        Me.Text = "frmReportOfImport"
        CType(Me.cmbUnitExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupboxdk.ResumeLayout(False)
        Me.Groupboxdk.PerformLayout()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
