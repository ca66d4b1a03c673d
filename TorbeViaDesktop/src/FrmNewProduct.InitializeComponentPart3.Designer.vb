Partial Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cboObject
        '
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance29
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(119, 101)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(250, 23)
        Me.cboObject.TabIndex = 7
        '
        'txtTaxImport
        '
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.txtTaxImport.Appearance = Appearance33
        Me.txtTaxImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxImport.Location = New System.Drawing.Point(119, 76)
        Me.txtTaxImport.MaxLength = 15
        Me.txtTaxImport.Name = "txtTaxImport"
        Me.txtTaxImport.Size = New System.Drawing.Size(140, 22)
        Me.txtTaxImport.TabIndex = 5
        Me.txtTaxImport.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(4, 79)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Thuế nhập khẩu"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIDSort
        '
        Me.txtIDSort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDSort.Location = New System.Drawing.Point(72, 163)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(16, 22)
        Me.txtIDSort.TabIndex = 25
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        '
        'txtNoteImport
        '
        Me.txtNoteImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoteImport.Location = New System.Drawing.Point(119, 127)
        Me.txtNoteImport.MaxLength = 1024
        Me.txtNoteImport.Multiline = True
        Me.txtNoteImport.Name = "txtNoteImport"
        Me.txtNoteImport.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteImport.Size = New System.Drawing.Size(250, 48)
        Me.txtNoteImport.TabIndex = 9
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(5, 127)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Ghi chú "
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSID
        '
        Me.txtSID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSID.Location = New System.Drawing.Point(72, 138)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(16, 22)
        Me.txtSID.TabIndex = 22
        Me.txtSID.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(4, 104)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Nhà cung cấp"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMaxInstock
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.txtMaxInstock.Appearance = Appearance4
        Me.txtMaxInstock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxInstock.Location = New System.Drawing.Point(119, 51)
        Me.txtMaxInstock.MaxLength = 50
        Me.txtMaxInstock.Name = "txtMaxInstock"
        Me.txtMaxInstock.Size = New System.Drawing.Size(140, 22)
        Me.txtMaxInstock.TabIndex = 3
        Me.txtMaxInstock.Text = "0"
        '
        'txtUnitPurchase
        '
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.txtUnitPurchase.Appearance = Appearance43
        Me.txtUnitPurchase.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnitPurchase.Location = New System.Drawing.Point(119, 26)
        Me.txtUnitPurchase.MaxLength = 15
        Me.txtUnitPurchase.Name = "txtUnitPurchase"
        Me.txtUnitPurchase.Size = New System.Drawing.Size(140, 22)
        Me.txtUnitPurchase.TabIndex = 1
        Me.txtUnitPurchase.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 54)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Số lượng tồn max"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Đơn giá mua"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbProduct1
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.grbProduct1.Appearance = Appearance44
        Me.grbProduct1.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance45.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProduct1.ContentAreaAppearance = Appearance45
        Me.grbProduct1.Controls.Add(Me.cboUnit)
        Me.grbProduct1.Controls.Add(Me.Label34)
        Me.grbProduct1.Controls.Add(Me.txtItemCode)
        Me.grbProduct1.Controls.Add(Me.txtLevel)
        Me.grbProduct1.Controls.Add(Me.linkLevel)
        Me.grbProduct1.Controls.Add(Me.UltraGroupBox11)
        Me.grbProduct1.Controls.Add(Me.chValid)
        Me.grbProduct1.Controls.Add(Me.LinkGroup)
        Me.grbProduct1.Controls.Add(Me.LinkEndProduct)
        Me.grbProduct1.Controls.Add(Me.txtSName)
        Me.grbProduct1.Controls.Add(Me.cboGroup)
        Me.grbProduct1.Controls.Add(Me.txtName)
        Me.grbProduct1.Controls.Add(Me.chIsEndProduct)
        Me.grbProduct1.Controls.Add(Me.txtProduct_ID)
        Me.grbProduct1.Controls.Add(Me.chStock)
        Me.grbProduct1.Controls.Add(Me.chIsMaterial)
        Me.grbProduct1.Controls.Add(Me.Label4)
        Me.grbProduct1.Controls.Add(Me.Label3)
        Me.grbProduct1.Controls.Add(Me.Label2)
        Me.grbProduct1.Controls.Add(Me.Label1)
        Me.grbProduct1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbProduct1.HeaderPosition = CType(3, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.grbProduct1.Location = New System.Drawing.Point(10, 12)
        Me.grbProduct1.Name = "grbProduct1"
        Me.grbProduct1.Size = New System.Drawing.Size(373, 241)
        Me.grbProduct1.TabIndex = 0
        Me.grbProduct1.Text = "Hàng hoá"
        '
        'cboUnit
        '
        Appearance46.FontData.BoldAsString = "True"
        Me.cboUnit.Appearance = Appearance46
        Me.cboUnit.AutoEdit = False
        Me.cboUnit.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboUnit.DisplayLayout.Appearance = Appearance57
        Me.cboUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboUnit.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboUnit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUnit.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.cboUnit.DisplayLayout.GroupByBox.Appearance = Appearance47
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboUnit.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance48
        Me.cboUnit.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboUnit.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.cboUnit.DisplayLayout.MaxColScrollRegions = 1
        Me.cboUnit.DisplayLayout.MaxRowScrollRegions = 1
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboUnit.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.SystemColors.Highlight
        Appearance51.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboUnit.DisplayLayout.Override.ActiveRowAppearance = Appearance51
        Me.cboUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Me.cboUnit.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboUnit.DisplayLayout.Override.CellAppearance = Appearance53
        Me.cboUnit.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboUnit.DisplayLayout.Override.CellPadding = 0
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.cboUnit.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance55.TextHAlignAsString = "Left"
        Me.cboUnit.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.cboUnit.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboUnit.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.cboUnit.DisplayLayout.Override.RowAppearance = Appearance56
        Me.cboUnit.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboUnit.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.cboUnit.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboUnit.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboUnit.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboUnit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnit.Location = New System.Drawing.Point(88, 100)
        Me.cboUnit.Name = "cboUnit"
        Me.cboUnit.Size = New System.Drawing.Size(181, 23)
        Me.cboUnit.TabIndex = 10
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(207, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 13)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "Mã 2"
        '
        'txtItemCode
        '
        Me.txtItemCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemCode.Location = New System.Drawing.Point(243, 26)
        Me.txtItemCode.MaxLength = 50
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(127, 22)
        Me.txtItemCode.TabIndex = 3
        '
        'txtLevel
        '
        Me.txtLevel.Location = New System.Drawing.Point(88, 152)
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.ReadOnly = True
        Me.txtLevel.Size = New System.Drawing.Size(282, 21)
        Me.txtLevel.TabIndex = 14
        '
        'linkLevel
        '
        Me.linkLevel.AutoSize = True
        Me.linkLevel.BackColor = System.Drawing.Color.Transparent
        Me.linkLevel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkLevel.Location = New System.Drawing.Point(4, 156)
        Me.linkLevel.Name = "linkLevel"
        Me.linkLevel.Size = New System.Drawing.Size(68, 13)
        Me.linkLevel.TabIndex = 13
        Me.linkLevel.TabStop = True
        Me.linkLevel.Text = "Phân cấp (*)"
        '
        'UltraGroupBox11
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox11.Appearance = Appearance17
        Me.UltraGroupBox11.Controls.Add(Me.radIsService)
        Me.UltraGroupBox11.Controls.Add(Me.radIsProduct)
        Me.UltraGroupBox11.Location = New System.Drawing.Point(9, 178)
        Me.UltraGroupBox11.Name = "UltraGroupBox11"
        Me.UltraGroupBox11.Size = New System.Drawing.Size(89, 52)
        Me.UltraGroupBox11.TabIndex = 15
        '
        'radIsService
        '
        Me.radIsService.AutoSize = True
        Me.radIsService.BackColor = System.Drawing.Color.Transparent
        Me.radIsService.Location = New System.Drawing.Point(6, 29)
        Me.radIsService.Name = "radIsService"
        Me.radIsService.Size = New System.Drawing.Size(66, 17)
        Me.radIsService.TabIndex = 1
        Me.radIsService.Text = "Dịch vụ"
        Me.radIsService.UseVisualStyleBackColor = False
        '
        'radIsProduct
        '
        Me.radIsProduct.AutoSize = True
        Me.radIsProduct.BackColor = System.Drawing.Color.Transparent
        Me.radIsProduct.Checked = True
        Me.radIsProduct.Location = New System.Drawing.Point(6, 7)
        Me.radIsProduct.Name = "radIsProduct"
        Me.radIsProduct.Size = New System.Drawing.Size(78, 17)
        Me.radIsProduct.TabIndex = 0
        Me.radIsProduct.TabStop = True
        Me.radIsProduct.Text = "Hàng hoá"
        Me.radIsProduct.UseVisualStyleBackColor = False
        '
        'chValid
        '
        Me.chValid.AutoSize = True
        Me.chValid.BackColor = System.Drawing.Color.Transparent
        Me.chValid.Checked = True
        Me.chValid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chValid.Location = New System.Drawing.Point(281, 104)
        Me.chValid.Name = "chValid"
        Me.chValid.Size = New System.Drawing.Size(71, 17)
        Me.chValid.TabIndex = 8
        Me.chValid.Text = "Hiệu lực"
        Me.chValid.UseVisualStyleBackColor = False
        '
        'LinkGroup
        '
        Me.LinkGroup.AutoSize = True
        Me.LinkGroup.BackColor = System.Drawing.Color.Transparent
        Me.LinkGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroup.Location = New System.Drawing.Point(4, 129)
        Me.LinkGroup.Name = "LinkGroup"
        Me.LinkGroup.Size = New System.Drawing.Size(78, 13)
        Me.LinkGroup.TabIndex = 11
        Me.LinkGroup.TabStop = True
        Me.LinkGroup.Text = "Nhóm hàng (*)"
        '
        'LinkEndProduct
        '
        Me.LinkEndProduct.AutoSize = True
        Me.LinkEndProduct.BackColor = System.Drawing.Color.Transparent
        Me.LinkEndProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEndProduct.Location = New System.Drawing.Point(247, 208)
        Me.LinkEndProduct.Name = "LinkEndProduct"
        Me.LinkEndProduct.Size = New System.Drawing.Size(105, 13)
        Me.LinkEndProduct.TabIndex = 19
        Me.LinkEndProduct.TabStop = True
        Me.LinkEndProduct.Text = "Cấu tạo thành phẩm"
        Me.LinkEndProduct.Visible = False
        '
        'txtSName
        '
        Me.txtSName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSName.Location = New System.Drawing.Point(88, 76)
        Me.txtSName.MaxLength = 100
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(281, 22)
        Me.txtSName.TabIndex = 7
        '
        'cboGroup
        '
        Appearance58.FontData.BoldAsString = "True"
        Me.cboGroup.Appearance = Appearance58
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance59
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance60.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance60.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance60
        Appearance61.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance61
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2.BackColor2 = System.Drawing.SystemColors.Control
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance2
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance1.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance6
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance25.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance14
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.Location = New System.Drawing.Point(88, 126)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(281, 23)
        Me.cboGroup.TabIndex = 12
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(88, 51)
        Me.txtName.MaxLength = 200
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(281, 22)
        Me.txtName.TabIndex = 5
        '
        'chIsEndProduct
        '
        Me.chIsEndProduct.AutoSize = True
        Me.chIsEndProduct.BackColor = System.Drawing.Color.Transparent
        Me.chIsEndProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIsEndProduct.Location = New System.Drawing.Point(250, 185)
        Me.chIsEndProduct.Name = "chIsEndProduct"
        Me.chIsEndProduct.Size = New System.Drawing.Size(85, 17)
        Me.chIsEndProduct.TabIndex = 18
        Me.chIsEndProduct.Text = "Thành phẩm"
        Me.chIsEndProduct.UseVisualStyleBackColor = False
        '
        'txtProduct_ID
        '
        Me.txtProduct_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduct_ID.Location = New System.Drawing.Point(88, 26)
        Me.txtProduct_ID.MaxLength = 50
        Me.txtProduct_ID.Name = "txtProduct_ID"
        Me.txtProduct_ID.Size = New System.Drawing.Size(113, 22)
        Me.txtProduct_ID.TabIndex = 1
        '
        'chStock
        '
        Me.chStock.AutoSize = True
        Me.chStock.BackColor = System.Drawing.Color.Transparent
        Me.chStock.Checked = True
        Me.chStock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chStock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chStock.Location = New System.Drawing.Point(119, 208)
        Me.chStock.Name = "chStock"
        Me.chStock.Size = New System.Drawing.Size(127, 17)
        Me.chStock.TabIndex = 17
        Me.chStock.Text = "Theo dõi hàng tồn"
        Me.chStock.UseVisualStyleBackColor = False
        Me.chStock.Visible = False
        '
        'chIsMaterial
        '
        Me.chIsMaterial.AutoSize = True
        Me.chIsMaterial.BackColor = System.Drawing.Color.Transparent
        Me.chIsMaterial.Checked = True
        Me.chIsMaterial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chIsMaterial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIsMaterial.Location = New System.Drawing.Point(119, 185)
        Me.chIsMaterial.Name = "chIsMaterial"
        Me.chIsMaterial.Size = New System.Drawing.Size(82, 17)
        Me.chIsMaterial.TabIndex = 16
        Me.chIsMaterial.Text = "Nguyên liệu"
        Me.chIsMaterial.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Đơn vị tính (*)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Tên 2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Tên hàng (*)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mã hàng (*)"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Group_Price)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox13)
        Me.UltraTabPageControl3.Controls.Add(Me.Group_Unit)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(781, 524)
        '
        'Group_Price
        '
        Me.Group_Price.Controls.Add(Me.GridPrice)
        Me.Group_Price.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Group_Price.Location = New System.Drawing.Point(0, 185)
        Me.Group_Price.Name = "Group_Price"
        Me.Group_Price.Size = New System.Drawing.Size(781, 261)
        Me.Group_Price.TabIndex = 35
        Me.Group_Price.Text = "Danh sách đơn giá"
        '
        'GridPrice
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Me.GridPrice.DisplayLayout.Appearance = Appearance18
        Me.GridPrice.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance19
        Me.GridPrice.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridPrice.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridPrice.DisplayLayout.GroupByBox.Hidden = True
        Me.GridPrice.DisplayLayout.InterBandSpacing = 10
        Me.GridPrice.DisplayLayout.MaxColScrollRegions = 1
        Me.GridPrice.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.Color.RoyalBlue
        Appearance22.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.White
        Me.GridPrice.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.GridPrice.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPrice.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridPrice.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.GridPrice.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Me.GridPrice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridPrice.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridPrice.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridPrice.DisplayLayout.Override.FilterOperatorDefaultValue = CType(7, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridPrice.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPrice.DisplayLayout.Override.FilterRowAppearance = Appearance20
        Me.GridPrice.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance16.BackColor = System.Drawing.Color.AliceBlue
        Appearance16.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridPrice.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.GridPrice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance15.BackColor = System.Drawing.Color.AliceBlue
        Me.GridPrice.DisplayLayout.Override.RowAlternateAppearance = Appearance15
        Appearance5.BackColor = System.Drawing.Color.AliceBlue
        Appearance5.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridPrice.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Me.GridPrice.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridPrice.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.GridPrice.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.GridPrice.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridPrice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridPrice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridPrice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrice.Location = New System.Drawing.Point(3, 17)
        Me.GridPrice.Name = "GridPrice"
        Me.GridPrice.Size = New System.Drawing.Size(775, 241)
        Me.GridPrice.TabIndex = 29
        '
        'UltraGroupBox13
        '
        Me.UltraGroupBox13.Controls.Add(Me.GridUnitPrice)
        Me.UltraGroupBox13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox13.Location = New System.Drawing.Point(0, 446)
        Me.UltraGroupBox13.Name = "UltraGroupBox13"
        Me.UltraGroupBox13.Size = New System.Drawing.Size(781, 78)
        Me.UltraGroupBox13.TabIndex = 34
        Me.UltraGroupBox13.Text = "Danh sách đơn giá phụ"
        Me.UltraGroupBox13.Visible = False
        '
        'GridUnitPrice
        '
        Me.GridUnitPrice.ContextMenuStrip = Me.ctMenuUnitPrice
        Appearance8.BackColor = System.Drawing.Color.White
        Me.GridUnitPrice.DisplayLayout.Appearance = Appearance8
        Me.GridUnitPrice.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance9
        Me.GridUnitPrice.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridUnitPrice.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridUnitPrice.DisplayLayout.GroupByBox.Hidden = True
        Me.GridUnitPrice.DisplayLayout.InterBandSpacing = 10
        Me.GridUnitPrice.DisplayLayout.MaxColScrollRegions = 1
        Me.GridUnitPrice.DisplayLayout.MaxRowScrollRegions = 1
        Appearance10.BackColor = System.Drawing.Color.RoyalBlue
        Appearance10.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.GridUnitPrice.DisplayLayout.Override.ActiveRowAppearance = Appearance10
    End Sub

End Class
