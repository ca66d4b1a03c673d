Partial Public Class FrmReportOfEmployeeSale
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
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
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label9 = New System.Windows.Forms.Label
        Me.ChAllG = New System.Windows.Forms.CheckBox
        Me.cmbGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CmbObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.tbDenNgay = New System.Windows.Forms.Label
        Me.lbTuNgay = New System.Windows.Forms.Label
        Me.chAll = New System.Windows.Forms.CheckBox
        Me.CmbEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Groupboxdk = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbProduct = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.bntMultiEmp = New Infragistics.Win.Misc.UltraButton
        Me.cbobranch = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbCN = New System.Windows.Forms.Label
        Me.cboCN = New System.Windows.Forms.ComboBox
        Me.lblCycleID = New System.Windows.Forms.Label
        Me.btnFinNhanVien = New Infragistics.Win.Misc.UltraButton
        Me.LinkNhanVien = New System.Windows.Forms.LinkLabel
        Me.btnFinNhomHang = New Infragistics.Win.Misc.UltraButton
        Me.btnFinNhomKH = New Infragistics.Win.Misc.UltraButton
        Me.LinkNhomKH = New System.Windows.Forms.LinkLabel
        Me.btnFinCustomer = New Infragistics.Win.Misc.UltraButton
        Me.LinkCustomer = New System.Windows.Forms.LinkLabel
        Me.cboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblOpenfile = New System.Windows.Forms.LinkLabel
        Me.lblPicvidu = New System.Windows.Forms.LinkLabel
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.cboCycle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lstFunc = New System.Windows.Forms.ListBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupboxdk.SuspendLayout()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(1, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Chọn điều kiện"
        '
        'ChAllG
        '
        Me.ChAllG.AutoSize = True
        Me.ChAllG.Location = New System.Drawing.Point(803, 96)
        Me.ChAllG.Name = "ChAllG"
        Me.ChAllG.Size = New System.Drawing.Size(56, 17)
        Me.ChAllG.TabIndex = 14
        Me.ChAllG.Text = "Tất cả"
        Me.ChAllG.UseVisualStyleBackColor = True
        '
        'cmbGroup
        '
        Me.cmbGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbGroup.DisplayLayout.Appearance = Appearance1
        Me.cmbGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cmbGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cmbGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cmbGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbGroup.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cmbGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbGroup.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cmbGroup.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cmbGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cmbGroup.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cmbGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cmbGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGroup.Location = New System.Drawing.Point(528, 91)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(270, 23)
        Me.cmbGroup.TabIndex = 12
        '
        'CmbObject
        '
        Me.CmbObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbObject.DisplayLayout.Appearance = Appearance13
        Me.CmbObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.CmbObject.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.CmbObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CmbObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.CmbObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.CmbObject.DisplayLayout.MaxColScrollRegions = 1
        Me.CmbObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbObject.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CmbObject.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.CmbObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CmbObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CmbObject.DisplayLayout.Override.CellAppearance = Appearance20
        Me.CmbObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.CmbObject.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.CmbObject.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.CmbObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CmbObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.CmbObject.DisplayLayout.Override.RowAppearance = Appearance23
        Me.CmbObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmbObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.CmbObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CmbObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CmbObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CmbObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CmbObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbObject.Location = New System.Drawing.Point(100, 141)
        Me.CmbObject.Name = "CmbObject"
        Me.CmbObject.Size = New System.Drawing.Size(240, 23)
        Me.CmbObject.TabIndex = 9
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(270, 62)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(102, 23)
        Me.dtTo.TabIndex = 8
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(100, 62)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(105, 23)
        Me.dtFrom.TabIndex = 5
        '
        'tbDenNgay
        '
        Me.tbDenNgay.AutoSize = True
        Me.tbDenNgay.Location = New System.Drawing.Point(211, 66)
        Me.tbDenNgay.Name = "tbDenNgay"
        Me.tbDenNgay.Size = New System.Drawing.Size(54, 13)
        Me.tbDenNgay.TabIndex = 7
        Me.tbDenNgay.Text = "Đến ngày"
        '
        'lbTuNgay
        '
        Me.lbTuNgay.AutoSize = True
        Me.lbTuNgay.Location = New System.Drawing.Point(9, 65)
        Me.lbTuNgay.Name = "lbTuNgay"
        Me.lbTuNgay.Size = New System.Drawing.Size(47, 13)
        Me.lbTuNgay.TabIndex = 6
        Me.lbTuNgay.Text = "Từ ngày"
        '
        'chAll
        '
        Me.chAll.AutoSize = True
        Me.chAll.Location = New System.Drawing.Point(376, 93)
        Me.chAll.Name = "chAll"
        Me.chAll.Size = New System.Drawing.Size(56, 17)
        Me.chAll.TabIndex = 4
        Me.chAll.Text = "Tất cả"
        Me.chAll.UseVisualStyleBackColor = True
        '
        'CmbEmployee
        '
        Me.CmbEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbEmployee.DisplayLayout.Appearance = Appearance25
        Me.CmbEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.CmbEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.CmbEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CmbEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbEmployee.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.CmbEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.CmbEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.CmbEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CmbEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.CmbEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CmbEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.CmbEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CmbEmployee.DisplayLayout.Override.CellAppearance = Appearance32
        Me.CmbEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.CmbEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.CmbEmployee.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.CmbEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CmbEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.CmbEmployee.DisplayLayout.Override.RowAppearance = Appearance35
        Me.CmbEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmbEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.CmbEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CmbEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CmbEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CmbEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CmbEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEmployee.Location = New System.Drawing.Point(99, 88)
        Me.CmbEmployee.Name = "CmbEmployee"
        Me.CmbEmployee.Size = New System.Drawing.Size(271, 23)
        Me.CmbEmployee.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.FontData.SizeInPoints = 12.0!
        Appearance37.ForeColor = System.Drawing.Color.Black
        Appearance37.Image = My.Resources.Resources.BaoCaoNVKinhDoanh
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance37
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(864, 24)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Báo cáo nhân viên kinh doanh"
        '
        'UltraLabel2
        '
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.SizeInPoints = 8.0!
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance38
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 711)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(864, 30)
        Me.UltraLabel2.TabIndex = 12
        '
        'Groupboxdk
        '
        Me.Groupboxdk.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.Groupboxdk.Controls.Add(Me.Label2)
        Me.Groupboxdk.Controls.Add(Me.Label1)
        Me.Groupboxdk.Controls.Add(Me.cmbProduct)
        Me.Groupboxdk.Controls.Add(Me.cmbGroup)
        Me.Groupboxdk.Controls.Add(Me.ChAllG)
        Me.Groupboxdk.Controls.Add(Me.bntMultiEmp)
        Me.Groupboxdk.Controls.Add(Me.cbobranch)
        Me.Groupboxdk.Controls.Add(Me.Label3)
        Me.Groupboxdk.Controls.Add(Me.lbCN)
        Me.Groupboxdk.Controls.Add(Me.cboCN)
        Me.Groupboxdk.Controls.Add(Me.lblCycleID)
        Me.Groupboxdk.Controls.Add(Me.btnFinNhanVien)
        Me.Groupboxdk.Controls.Add(Me.LinkNhanVien)
        Me.Groupboxdk.Controls.Add(Me.btnFinNhomHang)
        Me.Groupboxdk.Controls.Add(Me.btnFinNhomKH)
        Me.Groupboxdk.Controls.Add(Me.LinkNhomKH)
        Me.Groupboxdk.Controls.Add(Me.btnFinCustomer)
        Me.Groupboxdk.Controls.Add(Me.LinkCustomer)
        Me.Groupboxdk.Controls.Add(Me.cboObjectGroup)
        Me.Groupboxdk.Controls.Add(Me.lblOpenfile)
        Me.Groupboxdk.Controls.Add(Me.lblPicvidu)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.bntRefresh)
        Me.Groupboxdk.Controls.Add(Me.Label9)
        Me.Groupboxdk.Controls.Add(Me.dtFrom)
        Me.Groupboxdk.Controls.Add(Me.CmbEmployee)
        Me.Groupboxdk.Controls.Add(Me.chAll)
        Me.Groupboxdk.Controls.Add(Me.lbTuNgay)
        Me.Groupboxdk.Controls.Add(Me.tbDenNgay)
        Me.Groupboxdk.Controls.Add(Me.dtTo)
        Me.Groupboxdk.Controls.Add(Me.CmbObject)
        Me.Groupboxdk.Controls.Add(Me.cboCycle)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 504)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(864, 207)
        Me.Groupboxdk.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(438, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Hàng hóa"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(438, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Nhóm hàng"
        '
        'cmbProduct
        '
        Me.cmbProduct.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProduct.DisplayLayout.Appearance = Appearance39
        UltraGridBand4.ColHeadersVisible = False
        Me.cmbProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cmbProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProduct.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.GroupByBox.Appearance = Appearance40
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.cmbProduct.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.BackColor2 = System.Drawing.SystemColors.Control
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.PromptAppearance = Appearance42
        Me.cmbProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.SystemColors.Highlight
        Appearance44.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.cmbProduct.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProduct.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Appearance46.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProduct.DisplayLayout.Override.CellAppearance = Appearance46
        Me.cmbProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cmbProduct.DisplayLayout.Override.CellPadding = 0
        Appearance47.BackColor = System.Drawing.SystemColors.Control
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.GroupByRowAppearance = Appearance47
        Appearance48.TextHAlignAsString = "Left"
        Me.cmbProduct.DisplayLayout.Override.HeaderAppearance = Appearance48
        Me.cmbProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbProduct.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.cmbProduct.DisplayLayout.Override.RowAppearance = Appearance49
        Me.cmbProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProduct.DisplayLayout.Override.TemplateAddRowAppearance = Appearance50
        Me.cmbProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProduct.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.Location = New System.Drawing.Point(528, 120)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Size = New System.Drawing.Size(270, 23)
        Me.cmbProduct.TabIndex = 73
        '
        'bntMultiEmp
        '
        Appearance51.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance51.BackColor2 = System.Drawing.Color.White
        Appearance51.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance51.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.TextHAlignAsString = "Center"
        Appearance51.TextVAlignAsString = "Middle"
        Me.bntMultiEmp.Appearance = Appearance51
        Me.bntMultiEmp.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntMultiEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance52.BackColor = System.Drawing.Color.Yellow
        Appearance52.BackColor2 = System.Drawing.Color.White
        Appearance52.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntMultiEmp.HotTrackAppearance = Appearance52
        Me.bntMultiEmp.Location = New System.Drawing.Point(343, 88)
        Me.bntMultiEmp.Name = "bntMultiEmp"
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance53.BackColor2 = System.Drawing.Color.White
        Appearance53.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntMultiEmp.PressedAppearance = Appearance53
        Me.bntMultiEmp.Size = New System.Drawing.Size(28, 23)
        Me.bntMultiEmp.TabIndex = 72
        Me.bntMultiEmp.Text = "..."
        Me.bntMultiEmp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntMultiEmp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.bntMultiEmp.Visible = False
        '
        'cbobranch
        '
        Me.cbobranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbobranch.DisplayLayout.Appearance = Appearance54
        Me.cbobranch.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.ColHeadersVisible = False
        Me.cbobranch.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cbobranch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbobranch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance55.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance55.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.GroupByBox.Appearance = Appearance55
        Appearance56.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance56
        Me.cbobranch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance57.BackColor2 = System.Drawing.SystemColors.Control
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance57.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.PromptAppearance = Appearance57
        Me.cbobranch.DisplayLayout.MaxColScrollRegions = 1
        Me.cbobranch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Appearance58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbobranch.DisplayLayout.Override.ActiveCellAppearance = Appearance58
        Appearance59.BackColor = System.Drawing.SystemColors.Highlight
        Appearance59.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbobranch.DisplayLayout.Override.ActiveRowAppearance = Appearance59
        Me.cbobranch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbobranch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.CardAreaAppearance = Appearance60
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Appearance61.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbobranch.DisplayLayout.Override.CellAppearance = Appearance61
        Me.cbobranch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbobranch.DisplayLayout.Override.CellPadding = 0
        Appearance62.BackColor = System.Drawing.SystemColors.Control
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.GroupByRowAppearance = Appearance62
        Appearance63.TextHAlignAsString = "Left"
        Me.cbobranch.DisplayLayout.Override.HeaderAppearance = Appearance63
        Me.cbobranch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbobranch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.cbobranch.DisplayLayout.Override.RowAppearance = Appearance64
        Me.cbobranch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance65.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbobranch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance65
        Me.cbobranch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbobranch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbobranch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbobranch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbobranch.DropDownStyle = CType(1, Infragistics.Win.UltraWinGrid.UltraComboStyle)
        Me.cbobranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobranch.Location = New System.Drawing.Point(528, 62)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(270, 23)
        Me.cbobranch.TabIndex = 71
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(436, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Ngành hàng"
        '
        'lbCN
        '
        Me.lbCN.AutoSize = True
        Me.lbCN.Location = New System.Drawing.Point(9, 41)
        Me.lbCN.Name = "lbCN"
        Me.lbCN.Size = New System.Drawing.Size(55, 13)
        Me.lbCN.TabIndex = 60
        Me.lbCN.Text = "Chi nhánh"
        Me.lbCN.Visible = False
        '
        'cboCN
        '
        Me.cboCN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCN.FormattingEnabled = True
        Me.cboCN.Location = New System.Drawing.Point(100, 37)
        Me.cboCN.Name = "cboCN"
        Me.cboCN.Size = New System.Drawing.Size(186, 21)
        Me.cboCN.TabIndex = 59
        Me.cboCN.Visible = False
        '
        'lblCycleID
        '
        Me.lblCycleID.AutoSize = True
        Me.lblCycleID.Location = New System.Drawing.Point(7, 93)
        Me.lblCycleID.Name = "lblCycleID"
        Me.lblCycleID.Size = New System.Drawing.Size(92, 13)
        Me.lblCycleID.TabIndex = 10
        Me.lblCycleID.Text = "Chu kỳ chiết khấu"
        Me.lblCycleID.Visible = False
        '
        'btnFinNhanVien
        '
        Appearance66.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance66.BackColor2 = System.Drawing.Color.White
        Appearance66.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance66.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.ForeColor = System.Drawing.Color.Black
        Appearance66.Image = My.Resources.Resources.view
        Me.btnFinNhanVien.Appearance = Appearance66
        Me.btnFinNhanVien.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinNhanVien.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance67.BackColor = System.Drawing.Color.Yellow
        Appearance67.BackColor2 = System.Drawing.Color.White
        Appearance67.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinNhanVien.HotTrackAppearance = Appearance67
        Me.btnFinNhanVien.Location = New System.Drawing.Point(343, 88)
        Me.btnFinNhanVien.Name = "btnFinNhanVien"
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance68.BackColor2 = System.Drawing.Color.White
        Appearance68.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnFinNhanVien.PressedAppearance = Appearance68
        Me.btnFinNhanVien.Size = New System.Drawing.Size(28, 23)
        Me.btnFinNhanVien.TabIndex = 49
        Me.btnFinNhanVien.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinNhanVien.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkNhanVien
        '
        Me.LinkNhanVien.AutoSize = True
        Me.LinkNhanVien.Location = New System.Drawing.Point(10, 93)
        Me.LinkNhanVien.Name = "LinkNhanVien"
        Me.LinkNhanVien.Size = New System.Drawing.Size(55, 13)
        Me.LinkNhanVien.TabIndex = 48
        Me.LinkNhanVien.TabStop = True
        Me.LinkNhanVien.Text = "Nhân viên"
        '
        'btnFinNhomHang
        '
        Appearance69.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance69.BackColor2 = System.Drawing.Color.White
        Appearance69.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance69.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance69.FontData.BoldAsString = "True"
        Appearance69.ForeColor = System.Drawing.Color.Black
        Appearance69.Image = My.Resources.Resources.view
        Me.btnFinNhomHang.Appearance = Appearance69
        Me.btnFinNhomHang.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinNhomHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance70.BackColor = System.Drawing.Color.Yellow
        Appearance70.BackColor2 = System.Drawing.Color.White
        Appearance70.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinNhomHang.HotTrackAppearance = Appearance70
        Me.btnFinNhomHang.Location = New System.Drawing.Point(804, 119)
        Me.btnFinNhomHang.Name = "btnFinNhomHang"
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.White
        Appearance71.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnFinNhomHang.PressedAppearance = Appearance71
        Me.btnFinNhomHang.Size = New System.Drawing.Size(28, 23)
        Me.btnFinNhomHang.TabIndex = 47
        Me.btnFinNhomHang.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinNhomHang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnFinNhomHang.Visible = False
        '
        'btnFinNhomKH
        '
        Appearance72.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance72.BackColor2 = System.Drawing.Color.White
        Appearance72.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance72.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.ForeColor = System.Drawing.Color.Black
        Appearance72.Image = My.Resources.Resources.view
        Me.btnFinNhomKH.Appearance = Appearance72
        Me.btnFinNhomKH.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinNhomKH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance73.BackColor = System.Drawing.Color.Yellow
        Appearance73.BackColor2 = System.Drawing.Color.White
        Appearance73.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinNhomKH.HotTrackAppearance = Appearance73
        Me.btnFinNhomKH.Location = New System.Drawing.Point(343, 115)
        Me.btnFinNhomKH.Name = "btnFinNhomKH"
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance74.BackColor2 = System.Drawing.Color.White
        Appearance74.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnFinNhomKH.PressedAppearance = Appearance74
        Me.btnFinNhomKH.Size = New System.Drawing.Size(28, 23)
        Me.btnFinNhomKH.TabIndex = 45
        Me.btnFinNhomKH.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinNhomKH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkNhomKH
        '
        Me.LinkNhomKH.AutoSize = True
        Me.LinkNhomKH.Location = New System.Drawing.Point(10, 118)
        Me.LinkNhomKH.Name = "LinkNhomKH"
        Me.LinkNhomKH.Size = New System.Drawing.Size(50, 13)
        Me.LinkNhomKH.TabIndex = 44
        Me.LinkNhomKH.TabStop = True
        Me.LinkNhomKH.Text = "Nhóm KH"
        '
        'btnFinCustomer
        '
        Appearance75.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance75.BackColor2 = System.Drawing.Color.White
        Appearance75.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance75.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.ForeColor = System.Drawing.Color.Black
        Appearance75.Image = My.Resources.Resources.view
        Me.btnFinCustomer.Appearance = Appearance75
        Me.btnFinCustomer.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinCustomer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance76.BackColor = System.Drawing.Color.Yellow
        Appearance76.BackColor2 = System.Drawing.Color.White
        Appearance76.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinCustomer.HotTrackAppearance = Appearance76
        Me.btnFinCustomer.Location = New System.Drawing.Point(343, 141)
        Me.btnFinCustomer.Name = "btnFinCustomer"
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.White
        Appearance77.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnFinCustomer.PressedAppearance = Appearance77
        Me.btnFinCustomer.Size = New System.Drawing.Size(28, 23)
        Me.btnFinCustomer.TabIndex = 43
        Me.btnFinCustomer.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinCustomer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkCustomer
        '
        Me.LinkCustomer.AutoSize = True
        Me.LinkCustomer.Location = New System.Drawing.Point(10, 146)
        Me.LinkCustomer.Name = "LinkCustomer"
        Me.LinkCustomer.Size = New System.Drawing.Size(63, 13)
        Me.LinkCustomer.TabIndex = 31
        Me.LinkCustomer.TabStop = True
        Me.LinkCustomer.Text = "Khách hàng"
        '
        'cboObjectGroup
        '
        Me.cboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjectGroup.DisplayLayout.Appearance = Appearance78
        Me.cboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        Me.cboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance79.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance79
        Appearance80.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance80
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance81.BackColor2 = System.Drawing.SystemColors.Control
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance81
        Me.cboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.SystemColors.Highlight
        Appearance83.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance83
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance84
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Appearance85.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance85
        Me.cboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance86.BackColor = System.Drawing.SystemColors.Control
        Appearance86.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance86.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance86.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance86
        Appearance87.TextHAlignAsString = "Left"
        Me.cboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance87
        Me.cboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Me.cboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance88
        Me.cboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance89.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance89
        Me.cboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjectGroup.Location = New System.Drawing.Point(100, 115)
        Me.cboObjectGroup.Name = "cboObjectGroup"
        Me.cboObjectGroup.Size = New System.Drawing.Size(240, 23)
        Me.cboObjectGroup.TabIndex = 29
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(660, 0)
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
        Me.lblPicvidu.Location = New System.Drawing.Point(775, 0)
        Me.lblPicvidu.Name = "lblPicvidu"
        Me.lblPicvidu.Size = New System.Drawing.Size(81, 13)
        Me.lblPicvidu.TabIndex = 26
        Me.lblPicvidu.TabStop = True
        Me.lblPicvidu.Text = "Chọn hình ví dụ"
        '
        'bntPrint
        '
        Appearance90.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance90.BackColor2 = System.Drawing.Color.White
        Appearance90.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance90.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance90.FontData.BoldAsString = "True"
        Appearance90.ForeColor = System.Drawing.Color.Black
        Appearance90.Image = My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance90
        Me.bntPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance91.BackColor = System.Drawing.Color.Yellow
        Appearance91.BackColor2 = System.Drawing.Color.White
        Appearance91.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntPrint.HotTrackAppearance = Appearance91
        Me.bntPrint.Location = New System.Drawing.Point(99, 176)
        Me.bntPrint.Name = "bntPrint"
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance92.BackColor2 = System.Drawing.Color.White
        Appearance92.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntPrint.PressedAppearance = Appearance92
        Me.bntPrint.Size = New System.Drawing.Size(164, 25)
        Me.bntPrint.TabIndex = 23
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntRefresh
        '
        Appearance93.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance93.BackColor2 = System.Drawing.Color.White
        Appearance93.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance93.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance93.FontData.BoldAsString = "True"
        Appearance93.ForeColor = System.Drawing.Color.Black
        Appearance93.Image = My.Resources.Resources.view
        Me.bntRefresh.Appearance = Appearance93
        Me.bntRefresh.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance94.BackColor = System.Drawing.Color.Yellow
        Appearance94.BackColor2 = System.Drawing.Color.White
        Appearance94.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntRefresh.HotTrackAppearance = Appearance94
        Me.bntRefresh.Location = New System.Drawing.Point(286, 3)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance95.BackColor2 = System.Drawing.Color.White
        Appearance95.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntRefresh.PressedAppearance = Appearance95
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 22
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboCycle
        '
        Me.cboCycle.AutoSize = False
        Me.cboCycle.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Tháng"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Quý"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "Năm"
        Me.cboCycle.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.cboCycle.Location = New System.Drawing.Point(100, 88)
        Me.cboCycle.Name = "cboCycle"
        Me.cboCycle.Size = New System.Drawing.Size(270, 22)
        Me.cboCycle.SyncWithCurrencyManager = False
        Me.cboCycle.TabIndex = 30
        Me.cboCycle.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lstFunc)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 480)
        Me.Panel1.TabIndex = 14
        '
        'lstFunc
        '
        Me.lstFunc.BackColor = System.Drawing.Color.AliceBlue
        Me.lstFunc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFunc.Dock = System.Windows.Forms.DockStyle.Right
        Me.lstFunc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFunc.FormattingEnabled = True
        Me.lstFunc.ItemHeight = 16
        Me.lstFunc.Location = New System.Drawing.Point(16, 28)
        Me.lstFunc.Name = "lstFunc"
        Me.lstFunc.Size = New System.Drawing.Size(270, 448)
        Me.lstFunc.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(286, 28)
        Me.Panel3.TabIndex = 1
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
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.pic1)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(286, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(578, 480)
        Me.Panel2.TabIndex = 15
        '
        'pic1
        '
        Me.pic1.AllowDrop = True
        Appearance96.AlphaLevel = CType(30, Short)
        Appearance96.BackColor = System.Drawing.Color.Transparent
        Appearance96.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Appearance96.ImageBackgroundAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance96.ImageBackgroundOrigin = CType(3, Infragistics.Win.ImageBackgroundOrigin)
        Appearance96.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Appearance96.ImageHAlign = CType(1, Infragistics.Win.HAlign)
        Appearance96.ImageVAlign = CType(1, Infragistics.Win.VAlign)
        Me.pic1.Appearance = Appearance96
        Me.pic1.AutoSize = True
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = CType(0, Infragistics.Win.ScaleImage)
        Me.pic1.Size = New System.Drawing.Size(570, 470)
        Me.pic1.TabIndex = 22
        '
        'UltraLabel5
        '
        Appearance97.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance97
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(570, 10)
        Me.UltraLabel5.TabIndex = 21
        '
        'UltraLabel4
        '
        Appearance98.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance98
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(570, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 480)
        Me.UltraLabel4.TabIndex = 20
        '
        'FrmReportOfEmployeeSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(864, 741)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Groupboxdk)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FrmReportOfEmployeeSale"
        Me.Text = "FrmReportOfEmployeeSale"
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupboxdk.ResumeLayout(False)
        Me.Groupboxdk.PerformLayout()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCycle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
