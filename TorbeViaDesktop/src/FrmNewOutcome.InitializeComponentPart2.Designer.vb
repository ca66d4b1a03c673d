Partial Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart2()

        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Me.cboEmpCreater.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmpCreater.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboEmpCreater.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpCreater.Location = New System.Drawing.Point(102, 132)
        Me.cboEmpCreater.Name = "cboEmpCreater"
        Me.cboEmpCreater.Size = New System.Drawing.Size(372, 22)
        Me.cboEmpCreater.TabIndex = 49
        '
        'LinkEmpCreater
        '
        Me.LinkEmpCreater.AutoSize = True
        Me.LinkEmpCreater.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmpCreater.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmpCreater.Location = New System.Drawing.Point(4, 134)
        Me.LinkEmpCreater.Name = "LinkEmpCreater"
        Me.LinkEmpCreater.Size = New System.Drawing.Size(88, 13)
        Me.LinkEmpCreater.TabIndex = 48
        Me.LinkEmpCreater.TabStop = True
        Me.LinkEmpCreater.Text = "Nhân viên chi (*)"
        '
        'txtMathe
        '
        Me.txtMathe.Enabled = False
        Me.txtMathe.Location = New System.Drawing.Point(625, 83)
        Me.txtMathe.MaxLength = 50
        Me.txtMathe.Name = "txtMathe"
        Me.txtMathe.Size = New System.Drawing.Size(95, 22)
        Me.txtMathe.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.txtMathe, "Ký hiệu hóa đơn")
        '
        'txtPhicathe
        '
        Me.txtPhicathe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.ForeColor = System.Drawing.Color.DarkRed
        Appearance60.TextHAlignAsString = "Right"
        Appearance60.TextVAlignAsString = "Middle"
        Me.txtPhicathe.Appearance = Appearance60
        Me.txtPhicathe.BackColor = System.Drawing.Color.White
        Me.txtPhicathe.Enabled = False
        Me.txtPhicathe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhicathe.Location = New System.Drawing.Point(787, 85)
        Me.txtPhicathe.MaxLength = 50
        Me.txtPhicathe.Name = "txtPhicathe"
        Me.txtPhicathe.Size = New System.Drawing.Size(34, 22)
        Me.txtPhicathe.TabIndex = 46
        Me.txtPhicathe.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(726, 86)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "%Phí"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(572, 85)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "Mã thẻ"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboloaithe
        '
        Me.cboloaithe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboloaithe.Enabled = False
        Me.cboloaithe.FormattingEnabled = True
        Me.cboloaithe.Location = New System.Drawing.Point(624, 58)
        Me.cboloaithe.Name = "cboloaithe"
        Me.cboloaithe.Size = New System.Drawing.Size(172, 21)
        Me.cboloaithe.TabIndex = 43
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(571, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Loại thẻ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chCathe
        '
        Me.chCathe.AutoSize = True
        Me.chCathe.Location = New System.Drawing.Point(499, 60)
        Me.chCathe.Name = "chCathe"
        Me.chCathe.Size = New System.Drawing.Size(58, 17)
        Me.chCathe.TabIndex = 41
        Me.chCathe.Text = "Cà thẻ"
        Me.chCathe.UseVisualStyleBackColor = True
        '
        'cboObject
        '
        Me.cboObject.AutoEdit = False
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance53
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand7.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance54
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance55
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance56.BackColor2 = System.Drawing.SystemColors.Control
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance56.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance56
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance58
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance59
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Appearance61.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance61
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance62.BackColor = System.Drawing.SystemColors.Control
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance62
        Appearance63.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance63
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance64
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(102, 81)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(372, 23)
        Me.cboObject.TabIndex = 17
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkObject.Location = New System.Drawing.Point(4, 82)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(86, 13)
        Me.LinkObject.TabIndex = 16
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Nhà cung cấp(*)"
        '
        'LabelAddress
        '
        Me.LabelAddress.AutoSize = True
        Me.LabelAddress.BackColor = System.Drawing.Color.Transparent
        Me.LabelAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddress.Location = New System.Drawing.Point(4, 109)
        Me.LabelAddress.Name = "LabelAddress"
        Me.LabelAddress.Size = New System.Drawing.Size(57, 13)
        Me.LabelAddress.TabIndex = 14
        Me.LabelAddress.Text = "Địa chỉ-ĐT"
        Me.LabelAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Appearance49.BackColor = System.Drawing.Color.White
        Me.txtPhone.Appearance = Appearance49
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(375, 107)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(99, 22)
        Me.txtPhone.TabIndex = 20
        Me.txtPhone.TabStop = False
        '
        'txtAddress
        '
        Appearance38.BackColor = System.Drawing.Color.White
        Me.txtAddress.Appearance = Appearance38
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(102, 107)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(269, 22)
        Me.txtAddress.TabIndex = 13
        Me.txtAddress.TabStop = False
        '
        'cboMethodParent
        '
        Me.cboMethodParent.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboMethodParent.DisplayLayout.Appearance = Appearance65
        Me.cboMethodParent.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand8.ColHeadersVisible = False
        Me.cboMethodParent.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboMethodParent.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMethodParent.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance66.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance66.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance66.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethodParent.DisplayLayout.GroupByBox.Appearance = Appearance66
        Appearance67.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethodParent.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance67
        Me.cboMethodParent.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance68.BackColor2 = System.Drawing.SystemColors.Control
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance68.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethodParent.DisplayLayout.GroupByBox.PromptAppearance = Appearance68
        Me.cboMethodParent.DisplayLayout.MaxColScrollRegions = 1
        Me.cboMethodParent.DisplayLayout.MaxRowScrollRegions = 1
        Appearance69.BackColor = System.Drawing.SystemColors.Window
        Appearance69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethodParent.DisplayLayout.Override.ActiveCellAppearance = Appearance69
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance70.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethodParent.DisplayLayout.Override.ActiveRowAppearance = Appearance70
        Me.cboMethodParent.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboMethodParent.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Me.cboMethodParent.DisplayLayout.Override.CardAreaAppearance = Appearance71
        Appearance72.BorderColor = System.Drawing.Color.Silver
        Appearance72.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboMethodParent.DisplayLayout.Override.CellAppearance = Appearance72
        Me.cboMethodParent.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboMethodParent.DisplayLayout.Override.CellPadding = 0
        Appearance73.BackColor = System.Drawing.SystemColors.Control
        Appearance73.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance73.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance73.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethodParent.DisplayLayout.Override.GroupByRowAppearance = Appearance73
        Appearance74.TextHAlignAsString = "Left"
        Me.cboMethodParent.DisplayLayout.Override.HeaderAppearance = Appearance74
        Me.cboMethodParent.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboMethodParent.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Me.cboMethodParent.DisplayLayout.Override.RowAppearance = Appearance75
        Me.cboMethodParent.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance76.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboMethodParent.DisplayLayout.Override.TemplateAddRowAppearance = Appearance76
        Me.cboMethodParent.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboMethodParent.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboMethodParent.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboMethodParent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboMethodParent.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboMethodParent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMethodParent.Location = New System.Drawing.Point(102, 55)
        Me.cboMethodParent.Name = "cboMethodParent"
        Me.cboMethodParent.Size = New System.Drawing.Size(187, 23)
        Me.cboMethodParent.TabIndex = 29
        '
        'cboBank
        '
        Me.cboBank.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBank.DisplayLayout.Appearance = Appearance77
        Me.cboBank.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand9.ColHeadersVisible = False
        Me.cboBank.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboBank.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBank.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance39.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.GroupByBox.Appearance = Appearance39
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBank.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance40
        Me.cboBank.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance41.BackColor2 = System.Drawing.SystemColors.Control
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBank.DisplayLayout.GroupByBox.PromptAppearance = Appearance41
        Me.cboBank.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBank.DisplayLayout.MaxRowScrollRegions = 1
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBank.DisplayLayout.Override.ActiveCellAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBank.DisplayLayout.Override.ActiveRowAppearance = Appearance43
        Me.cboBank.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBank.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Appearance45.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBank.DisplayLayout.Override.CellAppearance = Appearance45
        Me.cboBank.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBank.DisplayLayout.Override.CellPadding = 0
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.Override.GroupByRowAppearance = Appearance46
        Appearance47.TextHAlignAsString = "Left"
        Me.cboBank.DisplayLayout.Override.HeaderAppearance = Appearance47
        Me.cboBank.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBank.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Me.cboBank.DisplayLayout.Override.RowAppearance = Appearance48
        Me.cboBank.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBank.DisplayLayout.Override.TemplateAddRowAppearance = Appearance50
        Me.cboBank.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBank.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBank.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboBank.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank.Location = New System.Drawing.Point(581, 29)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(150, 23)
        Me.cboBank.TabIndex = 12
        Me.cboBank.Visible = False
        '
        'LabelPrepayNext
        '
        Me.LabelPrepayNext.AutoSize = True
        Me.LabelPrepayNext.BackColor = System.Drawing.Color.Transparent
        Me.LabelPrepayNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPrepayNext.Location = New System.Drawing.Point(614, 134)
        Me.LabelPrepayNext.Name = "LabelPrepayNext"
        Me.LabelPrepayNext.Size = New System.Drawing.Size(65, 13)
        Me.LabelPrepayNext.TabIndex = 28
        Me.LabelPrepayNext.Text = "Tiền đặt cọc"
        Me.LabelPrepayNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelPrepayNext.Visible = False
        '
        'LabelCurPrepayNext
        '
        Me.LabelCurPrepayNext.AutoSize = True
        Me.LabelCurPrepayNext.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurPrepayNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurPrepayNext.Location = New System.Drawing.Point(717, 134)
        Me.LabelCurPrepayNext.Name = "LabelCurPrepayNext"
        Me.LabelCurPrepayNext.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurPrepayNext.TabIndex = 27
        Me.LabelCurPrepayNext.Text = "VND"
        Me.LabelCurPrepayNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCurPrepayNext.Visible = False
        '
        'txtPrePayNext
        '
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance78.ForeColor = System.Drawing.Color.DarkRed
        Appearance78.TextHAlignAsString = "Right"
        Appearance78.TextVAlignAsString = "Middle"
        Me.txtPrePayNext.Appearance = Appearance78
        Me.txtPrePayNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrePayNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrePayNext.Location = New System.Drawing.Point(685, 131)
        Me.txtPrePayNext.MaxLength = 50
        Me.txtPrePayNext.Name = "txtPrePayNext"
        Me.txtPrePayNext.ReadOnly = True
        Me.txtPrePayNext.Size = New System.Drawing.Size(28, 22)
        Me.txtPrePayNext.TabIndex = 17
        Me.txtPrePayNext.Text = "0"
        Me.txtPrePayNext.Visible = False
        '
        'LabelCurBank
        '
        Me.LabelCurBank.AutoSize = True
        Me.LabelCurBank.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurBank.Location = New System.Drawing.Point(735, 32)
        Me.LabelCurBank.Name = "LabelCurBank"
        Me.LabelCurBank.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurBank.TabIndex = 13
        Me.LabelCurBank.Text = "VND"
        Me.LabelCurBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCurBank.Visible = False
        '
        'LabelPrepay
        '
        Me.LabelPrepay.AutoSize = True
        Me.LabelPrepay.BackColor = System.Drawing.Color.Transparent
        Me.LabelPrepay.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPrepay.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelPrepay.Location = New System.Drawing.Point(292, 185)
        Me.LabelPrepay.Name = "LabelPrepay"
        Me.LabelPrepay.Size = New System.Drawing.Size(120, 14)
        Me.LabelPrepay.TabIndex = 10
        Me.LabelPrepay.Text = "Tiền đặt cọc hiện tại"
        Me.LabelPrepay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelPrepay.Visible = False
        '
        'chCalMultiCur
        '
        Me.chCalMultiCur.AutoSize = True
        Me.chCalMultiCur.BackColor = System.Drawing.Color.Transparent
        Me.chCalMultiCur.Location = New System.Drawing.Point(6, 184)
        Me.chCalMultiCur.Name = "chCalMultiCur"
        Me.chCalMultiCur.Size = New System.Drawing.Size(203, 17)
        Me.chCalMultiCur.TabIndex = 24
        Me.chCalMultiCur.Text = "Thanh toán bằng nhiều đơn vị tiền tệ"
        Me.chCalMultiCur.UseVisualStyleBackColor = False
        '
        'LabelCurDiscount
        '
        Me.LabelCurDiscount.AutoSize = True
        Me.LabelCurDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurDiscount.Location = New System.Drawing.Point(480, 161)
        Me.LabelCurDiscount.Name = "LabelCurDiscount"
        Me.LabelCurDiscount.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurDiscount.TabIndex = 26
        Me.LabelCurDiscount.Text = "VND"
        Me.LabelCurDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiscount
        '
        Appearance35.ForeColor = System.Drawing.Color.DarkRed
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.txtDiscount.Appearance = Appearance35
        Me.txtDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.Location = New System.Drawing.Point(375, 157)
        Me.txtDiscount.MaxLength = 20
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(99, 22)
        Me.txtDiscount.TabIndex = 25
        Me.txtDiscount.Text = "0"
        '
        'LabelDiscount
        '
        Me.LabelDiscount.AutoSize = True
        Me.LabelDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDiscount.Location = New System.Drawing.Point(292, 160)
        Me.LabelDiscount.Name = "LabelDiscount"
        Me.LabelDiscount.Size = New System.Drawing.Size(79, 13)
        Me.LabelDiscount.TabIndex = 24
        Me.LabelDiscount.Text = "Tiền chiết khấu"
        Me.LabelDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMoney
        '
        Appearance13.ForeColor = System.Drawing.Color.DarkRed
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.txtMoney.Appearance = Appearance13
        Me.txtMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoney.Location = New System.Drawing.Point(102, 157)
        Me.txtMoney.MaxLength = 20
        Me.txtMoney.Name = "txtMoney"
        Me.txtMoney.Size = New System.Drawing.Size(151, 22)
        Me.txtMoney.TabIndex = 22
        Me.txtMoney.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Số tiền chi (*)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPayer
        '
        Me.LabelPayer.AutoSize = True
        Me.LabelPayer.BackColor = System.Drawing.Color.Transparent
        Me.LabelPayer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPayer.Location = New System.Drawing.Point(4, 109)
        Me.LabelPayer.Name = "LabelPayer"
        Me.LabelPayer.Size = New System.Drawing.Size(62, 13)
        Me.LabelPayer.TabIndex = 18
        Me.LabelPayer.Text = "Người nhận"
        Me.LabelPayer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelPayer.Visible = False
        '
        'txtPayer
        '
        Me.txtPayer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayer.Location = New System.Drawing.Point(102, 107)
        Me.txtPayer.MaxLength = 50
        Me.txtPayer.Name = "txtPayer"
        Me.txtPayer.Size = New System.Drawing.Size(372, 22)
        Me.txtPayer.TabIndex = 19
        Me.txtPayer.Visible = False
        '
        'LabelCurMoney
        '
        Me.LabelCurMoney.AutoSize = True
        Me.LabelCurMoney.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurMoney.Location = New System.Drawing.Point(256, 160)
        Me.LabelCurMoney.Name = "LabelCurMoney"
        Me.LabelCurMoney.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurMoney.TabIndex = 23
        Me.LabelCurMoney.Text = "VND"
        Me.LabelCurMoney.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkBank
        '
        Me.LinkBank.AutoSize = True
        Me.LinkBank.BackColor = System.Drawing.Color.Transparent
        Me.LinkBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkBank.Location = New System.Drawing.Point(492, 32)
        Me.LinkBank.Name = "LinkBank"
        Me.LinkBank.Size = New System.Drawing.Size(83, 13)
        Me.LinkBank.TabIndex = 11
        Me.LinkBank.TabStop = True
        Me.LinkBank.Text = "Số tài khoản (*)"
        Me.LinkBank.Visible = False
        '
        'cboMethod
        '
        Me.cboMethod.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboMethod.DisplayLayout.Appearance = Appearance79
        Me.cboMethod.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand10.ColHeadersVisible = False
        Me.cboMethod.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.cboMethod.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMethod.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance80.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethod.DisplayLayout.GroupByBox.Appearance = Appearance80
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethod.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance81
        Me.cboMethod.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance82.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance82.BackColor2 = System.Drawing.SystemColors.Control
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance82.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethod.DisplayLayout.GroupByBox.PromptAppearance = Appearance82
        Me.cboMethod.DisplayLayout.MaxColScrollRegions = 1
        Me.cboMethod.DisplayLayout.MaxRowScrollRegions = 1
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethod.DisplayLayout.Override.ActiveCellAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance84.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethod.DisplayLayout.Override.ActiveRowAppearance = Appearance84
        Me.cboMethod.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboMethod.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Me.cboMethod.DisplayLayout.Override.CardAreaAppearance = Appearance85
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Appearance86.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboMethod.DisplayLayout.Override.CellAppearance = Appearance86
        Me.cboMethod.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboMethod.DisplayLayout.Override.CellPadding = 0
        Appearance87.BackColor = System.Drawing.SystemColors.Control
        Appearance87.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance87.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance87.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethod.DisplayLayout.Override.GroupByRowAppearance = Appearance87
        Appearance88.TextHAlignAsString = "Left"
        Me.cboMethod.DisplayLayout.Override.HeaderAppearance = Appearance88
        Me.cboMethod.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboMethod.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.cboMethod.DisplayLayout.Override.RowAppearance = Appearance89
        Me.cboMethod.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance90.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboMethod.DisplayLayout.Override.TemplateAddRowAppearance = Appearance90
        Me.cboMethod.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboMethod.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboMethod.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboMethod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboMethod.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboMethod.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMethod.Location = New System.Drawing.Point(292, 55)
        Me.cboMethod.Name = "cboMethod"
        Me.cboMethod.Size = New System.Drawing.Size(182, 23)
        Me.cboMethod.TabIndex = 10
        '
        'cboPaymentDebt
        '
        Me.cboPaymentDebt.AutoSize = False
        Me.cboPaymentDebt.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPaymentDebt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentDebt.Location = New System.Drawing.Point(292, 29)
        Me.cboPaymentDebt.Name = "cboPaymentDebt"
    End Sub
End Class
