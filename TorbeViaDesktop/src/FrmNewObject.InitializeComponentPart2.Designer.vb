Partial Class FrmNewObject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cboProvince
        '
        Me.cboProvince.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboProvince.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboProvince.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboProvince.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboProvince.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProvince.Location = New System.Drawing.Point(276, 113)
        Me.cboProvince.Name = "cboProvince"
        Me.cboProvince.Size = New System.Drawing.Size(135, 22)
        Me.cboProvince.TabIndex = 2
        '
        'txtPhone2
        '
        Me.txtPhone2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone2.Location = New System.Drawing.Point(284, 209)
        Me.txtPhone2.MaxLength = 50
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.Size = New System.Drawing.Size(127, 22)
        Me.txtPhone2.TabIndex = 9
        '
        'cboNation
        '
        Me.cboNation.AutoEdit = False
        Me.cboNation.AutoSize = False
        Me.cboNation.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboNation.DisplayLayout.Appearance = Appearance8
        Me.cboNation.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboNation.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboNation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNation.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNation.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNation.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance29
        Me.cboNation.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2.BackColor2 = System.Drawing.SystemColors.Control
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNation.DisplayLayout.GroupByBox.PromptAppearance = Appearance2
        Me.cboNation.DisplayLayout.MaxColScrollRegions = 1
        Me.cboNation.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboNation.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboNation.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.cboNation.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboNation.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.cboNation.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboNation.DisplayLayout.Override.CellAppearance = Appearance33
        Me.cboNation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cboNation.DisplayLayout.Override.CellPadding = 0
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNation.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Appearance36.TextHAlignAsString = "Left"
        Me.cboNation.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.cboNation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboNation.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.cboNation.DisplayLayout.Override.RowAppearance = Appearance38
        Me.cboNation.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboNation.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.cboNation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboNation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboNation.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboNation.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboNation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNation.Location = New System.Drawing.Point(83, 113)
        Me.cboNation.Name = "cboNation"
        Me.cboNation.Size = New System.Drawing.Size(133, 22)
        Me.cboNation.TabIndex = 1
        '
        'txtPhone1
        '
        Me.txtPhone1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone1.Location = New System.Drawing.Point(83, 209)
        Me.txtPhone1.MaxLength = 50
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(124, 22)
        Me.txtPhone1.TabIndex = 8
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(83, 27)
        Me.txtAddress.MaxLength = 500
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(328, 40)
        Me.txtAddress.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 139)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Quận huyện"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Fax"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(216, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Tỉnh thành"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxNo
        '
        Me.txtTaxNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxNo.Location = New System.Drawing.Point(276, 137)
        Me.txtTaxNo.MaxLength = 50
        Me.txtTaxNo.Name = "txtTaxNo"
        Me.txtTaxNo.Size = New System.Drawing.Size(135, 22)
        Me.txtTaxNo.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(213, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Điện thoại 2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Quốc gia"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Điện thoại 1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Địa chỉ liên lạc"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(216, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Mã số thuế"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbProduct1
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Me.grbProduct1.Appearance = Appearance26
        Me.grbProduct1.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance12.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProduct1.ContentAreaAppearance = Appearance12
        Me.grbProduct1.Controls.Add(Me.CCCD)
        Me.grbProduct1.Controls.Add(Me.Label37)
        Me.grbProduct1.Controls.Add(Me.Label30)
        Me.grbProduct1.Controls.Add(Me.Label29)
        Me.grbProduct1.Controls.Add(Me.cboYear)
        Me.grbProduct1.Controls.Add(Me.cboMonth)
        Me.grbProduct1.Controls.Add(Me.cboDay)
        Me.grbProduct1.Controls.Add(Me.Label27)
        Me.grbProduct1.Controls.Add(Me.Label26)
        Me.grbProduct1.Controls.Add(Me.lblCurUnit2)
        Me.grbProduct1.Controls.Add(Me.lblCurUnit1)
        Me.grbProduct1.Controls.Add(Me.txtCurOutcome)
        Me.grbProduct1.Controls.Add(Me.txtCurIncome)
        Me.grbProduct1.Controls.Add(Me.LinkDelImage)
        Me.grbProduct1.Controls.Add(Me.LinkSelectImage)
        Me.grbProduct1.Controls.Add(Me.pic1)
        Me.grbProduct1.Controls.Add(Me.chSupplier)
        Me.grbProduct1.Controls.Add(Me.chValid)
        Me.grbProduct1.Controls.Add(Me.cboEmployee)
        Me.grbProduct1.Controls.Add(Me.cboGroup)
        Me.grbProduct1.Controls.Add(Me.txtSID)
        Me.grbProduct1.Controls.Add(Me.chCustomer)
        Me.grbProduct1.Controls.Add(Me.Label13)
        Me.grbProduct1.Controls.Add(Me.txtIDSort)
        Me.grbProduct1.Controls.Add(Me.txtName)
        Me.grbProduct1.Controls.Add(Me.Label12)
        Me.grbProduct1.Controls.Add(Me.txtObjectID)
        Me.grbProduct1.Controls.Add(Me.Label2)
        Me.grbProduct1.Controls.Add(Me.Label1)
        Me.grbProduct1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbProduct1.HeaderPosition = CType(3, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.grbProduct1.Location = New System.Drawing.Point(4, 12)
        Me.grbProduct1.Name = "grbProduct1"
        Me.grbProduct1.Size = New System.Drawing.Size(394, 288)
        Me.grbProduct1.TabIndex = 0
        Me.grbProduct1.Text = "Thông tin chính"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(276, 232)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 13)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "Năm"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(181, 232)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 13)
        Me.Label29.TabIndex = 22
        Me.Label29.Text = "Ngày"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboYear
        '
        Me.cboYear.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboYear.Location = New System.Drawing.Point(310, 229)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.Size = New System.Drawing.Size(78, 22)
        Me.cboYear.SyncWithCurrencyManager = False
        Me.cboYear.TabIndex = 11
        '
        'cboMonth
        '
        Me.cboMonth.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "1"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "2"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "3"
        ValueListItem4.DataValue = "ValueListItem3"
        ValueListItem4.DisplayText = "4"
        ValueListItem5.DataValue = "ValueListItem4"
        ValueListItem5.DisplayText = "5"
        ValueListItem6.DataValue = "ValueListItem5"
        ValueListItem6.DisplayText = "6"
        ValueListItem7.DataValue = "ValueListItem6"
        ValueListItem7.DisplayText = "7"
        ValueListItem8.DataValue = "ValueListItem7"
        ValueListItem8.DisplayText = "8"
        ValueListItem9.DataValue = "ValueListItem8"
        ValueListItem9.DisplayText = "9"
        ValueListItem10.DataValue = "ValueListItem9"
        ValueListItem10.DisplayText = "10"
        ValueListItem11.DataValue = "ValueListItem10"
        ValueListItem11.DisplayText = "11"
        ValueListItem12.DataValue = "ValueListItem11"
        ValueListItem12.DisplayText = "12"
        Me.cboMonth.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12})
        Me.cboMonth.Location = New System.Drawing.Point(128, 229)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(47, 22)
        Me.cboMonth.SyncWithCurrencyManager = False
        Me.cboMonth.TabIndex = 9
        '
        'cboDay
        '
        Me.cboDay.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem13.DataValue = "ValueListItem0"
        ValueListItem13.DisplayText = "1"
        ValueListItem14.DataValue = "ValueListItem1"
        ValueListItem14.DisplayText = "2"
        ValueListItem15.DataValue = "ValueListItem2"
        ValueListItem15.DisplayText = "3"
        ValueListItem16.DataValue = "ValueListItem3"
        ValueListItem16.DisplayText = "4"
        ValueListItem17.DataValue = "ValueListItem4"
        ValueListItem17.DisplayText = "5"
        ValueListItem18.DataValue = "ValueListItem5"
        ValueListItem18.DisplayText = "6"
        ValueListItem19.DataValue = "ValueListItem6"
        ValueListItem19.DisplayText = "7"
        ValueListItem20.DataValue = "ValueListItem7"
        ValueListItem20.DisplayText = "8"
        ValueListItem21.DataValue = "ValueListItem8"
        ValueListItem21.DisplayText = "9"
        ValueListItem22.DataValue = "ValueListItem9"
        ValueListItem22.DisplayText = "10"
        ValueListItem23.DataValue = "ValueListItem10"
        ValueListItem23.DisplayText = "11"
        ValueListItem24.DataValue = "ValueListItem11"
        ValueListItem24.DisplayText = "12"
        ValueListItem25.DataValue = "ValueListItem12"
        ValueListItem25.DisplayText = "13"
        ValueListItem26.DataValue = "ValueListItem13"
        ValueListItem26.DisplayText = "14"
        ValueListItem27.DataValue = "ValueListItem14"
        ValueListItem27.DisplayText = "15"
        ValueListItem28.DataValue = "ValueListItem15"
        ValueListItem28.DisplayText = "16"
        ValueListItem29.DataValue = "ValueListItem16"
        ValueListItem29.DisplayText = "17"
        ValueListItem30.DataValue = "ValueListItem17"
        ValueListItem30.DisplayText = "18"
        ValueListItem31.DataValue = "ValueListItem18"
        ValueListItem31.DisplayText = "19"
        ValueListItem32.DataValue = "ValueListItem19"
        ValueListItem32.DisplayText = "20"
        ValueListItem33.DataValue = "ValueListItem20"
        ValueListItem33.DisplayText = "21"
        ValueListItem34.DataValue = "ValueListItem21"
        ValueListItem34.DisplayText = "22"
        ValueListItem35.DataValue = "ValueListItem22"
        ValueListItem35.DisplayText = "23"
        ValueListItem36.DataValue = "ValueListItem23"
        ValueListItem36.DisplayText = "24"
        ValueListItem37.DataValue = "ValueListItem24"
        ValueListItem37.DisplayText = "25"
        ValueListItem38.DataValue = "ValueListItem25"
        ValueListItem38.DisplayText = "26"
        ValueListItem39.DataValue = "ValueListItem26"
        ValueListItem39.DisplayText = "27"
        ValueListItem40.DataValue = "ValueListItem27"
        ValueListItem40.DisplayText = "28"
        ValueListItem41.DataValue = "ValueListItem28"
        ValueListItem41.DisplayText = "29"
        ValueListItem42.DataValue = "ValueListItem29"
        ValueListItem42.DisplayText = "30"
        ValueListItem43.DataValue = "ValueListItem30"
        ValueListItem43.DisplayText = "31"
        Me.cboDay.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22, ValueListItem23, ValueListItem24, ValueListItem25, ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33, ValueListItem34, ValueListItem35, ValueListItem36, ValueListItem37, ValueListItem38, ValueListItem39, ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43})
        Me.cboDay.Location = New System.Drawing.Point(219, 229)
        Me.cboDay.Name = "cboDay"
        Me.cboDay.Size = New System.Drawing.Size(47, 22)
        Me.cboDay.SyncWithCurrencyManager = False
        Me.cboDay.TabIndex = 10
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(86, 232)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Tháng"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 232)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 13)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "Ngày sinh :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurUnit2
        '
        Me.lblCurUnit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurUnit2.AutoSize = True
        Me.lblCurUnit2.BackColor = System.Drawing.Color.Transparent
        Me.lblCurUnit2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurUnit2.Location = New System.Drawing.Point(234, 207)
        Me.lblCurUnit2.Name = "lblCurUnit2"
        Me.lblCurUnit2.Size = New System.Drawing.Size(27, 13)
        Me.lblCurUnit2.TabIndex = 12
        Me.lblCurUnit2.Text = "VND"
        Me.lblCurUnit2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurUnit1
        '
        Me.lblCurUnit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurUnit1.AutoSize = True
        Me.lblCurUnit1.BackColor = System.Drawing.Color.Transparent
        Me.lblCurUnit1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurUnit1.Location = New System.Drawing.Point(234, 164)
        Me.lblCurUnit1.Name = "lblCurUnit1"
        Me.lblCurUnit1.Size = New System.Drawing.Size(27, 13)
        Me.lblCurUnit1.TabIndex = 12
        Me.lblCurUnit1.Text = "VND"
        Me.lblCurUnit1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCurOutcome
        '
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.TextHAlignAsString = "Right"
        Appearance58.TextVAlignAsString = "Middle"
        Me.txtCurOutcome.Appearance = Appearance58
        Me.txtCurOutcome.Enabled = False
        Me.txtCurOutcome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurOutcome.Location = New System.Drawing.Point(110, 202)
        Me.txtCurOutcome.MaxLength = 15
        Me.txtCurOutcome.Name = "txtCurOutcome"
        Me.txtCurOutcome.Size = New System.Drawing.Size(122, 22)
        Me.txtCurOutcome.TabIndex = 8
        Me.txtCurOutcome.Text = "0"
        '
        'txtCurIncome
        '
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.txtCurIncome.Appearance = Appearance50
        Me.txtCurIncome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurIncome.Location = New System.Drawing.Point(110, 159)
        Me.txtCurIncome.MaxLength = 15
        Me.txtCurIncome.Name = "txtCurIncome"
        Me.txtCurIncome.Size = New System.Drawing.Size(122, 22)
        Me.txtCurIncome.TabIndex = 6
        Me.txtCurIncome.Text = "0"
        '
        'LinkDelImage
        '
        Me.LinkDelImage.AutoSize = True
        Me.LinkDelImage.BackColor = System.Drawing.Color.Transparent
        Me.LinkDelImage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkDelImage.Location = New System.Drawing.Point(355, 206)
        Me.LinkDelImage.Name = "LinkDelImage"
        Me.LinkDelImage.Size = New System.Drawing.Size(25, 13)
        Me.LinkDelImage.TabIndex = 10
        Me.LinkDelImage.TabStop = True
        Me.LinkDelImage.Text = "Xóa"
        Me.LinkDelImage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LinkDelImage, "Mở địa chỉ trang web")
        '
        'LinkSelectImage
        '
        Me.LinkSelectImage.AutoSize = True
        Me.LinkSelectImage.BackColor = System.Drawing.Color.Transparent
        Me.LinkSelectImage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkSelectImage.Location = New System.Drawing.Point(275, 206)
        Me.LinkSelectImage.Name = "LinkSelectImage"
        Me.LinkSelectImage.Size = New System.Drawing.Size(55, 13)
        Me.LinkSelectImage.TabIndex = 9
        Me.LinkSelectImage.TabStop = True
        Me.LinkSelectImage.Text = "Chọn hình"
        Me.LinkSelectImage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LinkSelectImage, "Mở địa chỉ trang web")
        '
        'pic1
        '
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance52.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.pic1.Appearance = Appearance52
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4Thick
        Me.pic1.ContextMenuStrip = Me.ctMenuPic1
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic1.Location = New System.Drawing.Point(268, 89)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(120, 111)
        Me.pic1.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.pic1, "Click phải chọn hình")
        '
        'ctMenuPic1
        '
        Me.ctMenuPic1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddPic1, Me.T_DeletePic1})
        Me.ctMenuPic1.Name = "ContextMenuStrip1"
        Me.ctMenuPic1.Size = New System.Drawing.Size(131, 48)
        '
        'T_AddPic1
        '
        Me.T_AddPic1.ForeColor = System.Drawing.Color.Navy
        Me.T_AddPic1.Image = My.Resources.Resources.check
        Me.T_AddPic1.Name = "T_AddPic1"
        Me.T_AddPic1.Size = New System.Drawing.Size(130, 22)
        Me.T_AddPic1.Text = "Chọn hình"
        '
        'T_DeletePic1
        '
        Me.T_DeletePic1.ForeColor = System.Drawing.Color.Navy
        Me.T_DeletePic1.Image = My.Resources.Resources.delete1
        Me.T_DeletePic1.Name = "T_DeletePic1"
        Me.T_DeletePic1.Size = New System.Drawing.Size(130, 22)
        Me.T_DeletePic1.Text = "Xóa"
        '
        'chSupplier
        '
        Me.chSupplier.AutoSize = True
        Me.chSupplier.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSupplier.Location = New System.Drawing.Point(6, 186)
        Me.chSupplier.Name = "chSupplier"
        Me.chSupplier.Size = New System.Drawing.Size(215, 17)
        Me.chSupplier.TabIndex = 7
        Me.chSupplier.Text = "Nhà cung cấp/Tiền đặt cọc đầu kỳ"
        Me.chSupplier.UseVisualStyleBackColor = True
        '
        'chValid
        '
        Me.chValid.AutoSize = True
        Me.chValid.BackColor = System.Drawing.Color.Transparent
        Me.chValid.Checked = True
        Me.chValid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chValid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValid.Location = New System.Drawing.Point(268, 30)
        Me.chValid.Name = "chValid"
        Me.chValid.Size = New System.Drawing.Size(71, 17)
        Me.chValid.TabIndex = 1
        Me.chValid.Text = "Hiệu lực"
        Me.chValid.UseVisualStyleBackColor = False
        '
        'cboEmployee
        '
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance56
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance61
        Appearance62.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance62
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance63.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance63.BackColor2 = System.Drawing.SystemColors.Control
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance63
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance64
        Appearance65.BackColor = System.Drawing.SystemColors.Highlight
        Appearance65.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance65
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance66
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Appearance67.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance67
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance71
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(110, 114)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(156, 23)
        Me.cboEmployee.TabIndex = 4
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance87
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance21
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance24.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance24
    End Sub

End Class
