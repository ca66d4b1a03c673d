Partial Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand269 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance211 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance215 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance219 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand270 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance225 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance227 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand271 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand272 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance80.BackColor = System.Drawing.SystemColors.Control
        Appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance80.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.Override.GroupByRowAppearance = Appearance80
        Appearance76.TextHAlignAsString = "Left"
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderAppearance = Appearance76
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.cboPaymentTerm.DisplayLayout.Override.RowAppearance = Appearance77
        Me.cboPaymentTerm.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPaymentTerm.DisplayLayout.Override.TemplateAddRowAppearance = Appearance78
        Me.cboPaymentTerm.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPaymentTerm.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPaymentTerm.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPaymentTerm.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPaymentTerm.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPaymentTerm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentTerm.Location = New System.Drawing.Point(534, 100)
        Me.cboPaymentTerm.Name = "cboPaymentTerm"
        Me.cboPaymentTerm.Size = New System.Drawing.Size(196, 22)
        Me.cboPaymentTerm.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(236, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày (*)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(597, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Chứng từ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtOrderDate
        '
        Me.dtOrderDate.CustomFormat = "dd/MM/yyyy"
        Me.dtOrderDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtOrderDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtOrderDate.Location = New System.Drawing.Point(285, 4)
        Me.dtOrderDate.Name = "dtOrderDate"
        Me.dtOrderDate.Size = New System.Drawing.Size(110, 22)
        Me.dtOrderDate.TabIndex = 4
        '
        'cboContact
        '
        Me.cboContact.AutoSize = False
        Me.cboContact.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance209.BackColor = System.Drawing.SystemColors.Window
        Appearance209.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboContact.DisplayLayout.Appearance = Appearance209
        Me.cboContact.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand269.ColHeadersVisible = False
        Me.cboContact.DisplayLayout.BandsSerializer.Add(UltraGridBand269)
        Me.cboContact.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboContact.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance211.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance211.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance211.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance211.BorderColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.GroupByBox.Appearance = Appearance211
        Appearance212.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboContact.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance212
        Me.cboContact.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance70.BackColor2 = System.Drawing.SystemColors.Control
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboContact.DisplayLayout.GroupByBox.PromptAppearance = Appearance70
        Me.cboContact.DisplayLayout.MaxColScrollRegions = 1
        Me.cboContact.DisplayLayout.MaxRowScrollRegions = 1
        Appearance214.BackColor = System.Drawing.SystemColors.Window
        Appearance214.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboContact.DisplayLayout.Override.ActiveCellAppearance = Appearance214
        Appearance215.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance215.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance215.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance215.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboContact.DisplayLayout.Override.ActiveRowAppearance = Appearance215
        Me.cboContact.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboContact.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance216.BackColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.Override.CardAreaAppearance = Appearance216
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboContact.DisplayLayout.Override.CellAppearance = Appearance32
        Me.cboContact.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboContact.DisplayLayout.Override.CellPadding = 0
        Appearance218.BackColor = System.Drawing.SystemColors.Control
        Appearance218.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance218.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance218.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance218.BorderColor = System.Drawing.SystemColors.Window
        Me.cboContact.DisplayLayout.Override.GroupByRowAppearance = Appearance218
        Appearance219.TextHAlignAsString = "Left"
        Me.cboContact.DisplayLayout.Override.HeaderAppearance = Appearance219
        Me.cboContact.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboContact.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance220.BackColor = System.Drawing.SystemColors.Window
        Appearance220.BorderColor = System.Drawing.Color.Silver
        Me.cboContact.DisplayLayout.Override.RowAppearance = Appearance220
        Me.cboContact.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance221.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboContact.DisplayLayout.Override.TemplateAddRowAppearance = Appearance221
        Me.cboContact.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboContact.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboContact.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboContact.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboContact.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboContact.Location = New System.Drawing.Point(570, 52)
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(160, 22)
        Me.cboContact.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(522, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Liên hệ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboObject
        '
        Me.cboObject.AutoEdit = False
        Me.cboObject.AutoSize = False
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance222.BackColor = System.Drawing.SystemColors.Window
        Appearance222.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance222
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand270.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand270)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance223.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance223.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance223.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance223.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance223
        Appearance225.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance225
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance37
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance14
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance56.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance56
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance227.BackColor = System.Drawing.SystemColors.Window
        Appearance227.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance227
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance46
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(274, 52)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(241, 22)
        Me.cboObject.TabIndex = 15
        '
        'txtAddress
        '
        Appearance159.BackColor = System.Drawing.Color.White
        Me.txtAddress.Appearance = Appearance159
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Location = New System.Drawing.Point(94, 76)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(421, 22)
        Me.txtAddress.TabIndex = 19
        Me.txtAddress.TabStop = False
        '
        'txtPhone
        '
        Appearance162.BackColor = System.Drawing.Color.White
        Me.txtPhone.Appearance = Appearance162
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Location = New System.Drawing.Point(570, 76)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(160, 22)
        Me.txtPhone.TabIndex = 20
        Me.txtPhone.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Địa chỉ"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.btnCopy2)
        Me.UltraTabPageControl6.Controls.Add(Me.txtDeliverableAddress)
        Me.UltraTabPageControl6.Controls.Add(Me.Label14)
        Me.UltraTabPageControl6.Controls.Add(Me.txtPayableAddress)
        Me.UltraTabPageControl6.Controls.Add(Me.Label13)
        Me.UltraTabPageControl6.Controls.Add(Me.btnCopy1)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(741, 127)
        '
        'btnCopy2
        '
        Appearance58.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance58.BackColor2 = System.Drawing.Color.White
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance58.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance58.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCopy2.Appearance = Appearance58
        Me.btnCopy2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Appearance72.BackColor = System.Drawing.Color.Yellow
        Appearance72.BackColor2 = System.Drawing.Color.White
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnCopy2.HotTrackAppearance = Appearance72
        Me.btnCopy2.Location = New System.Drawing.Point(445, 52)
        Me.btnCopy2.Name = "btnCopy2"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCopy2.PressedAppearance = Appearance6
        Me.btnCopy2.Size = New System.Drawing.Size(25, 23)
        Me.btnCopy2.TabIndex = 54
        Me.btnCopy2.Text = "..."
        Me.btnCopy2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopy2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtDeliverableAddress
        '
        Me.txtDeliverableAddress.Location = New System.Drawing.Point(89, 7)
        Me.txtDeliverableAddress.MaxLength = 50
        Me.txtDeliverableAddress.Multiline = True
        Me.txtDeliverableAddress.Name = "txtDeliverableAddress"
        Me.txtDeliverableAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDeliverableAddress.Size = New System.Drawing.Size(350, 39)
        Me.txtDeliverableAddress.TabIndex = 47
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(5, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 13)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "ĐC thanh toán"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayableAddress
        '
        Me.txtPayableAddress.Location = New System.Drawing.Point(89, 52)
        Me.txtPayableAddress.MaxLength = 50
        Me.txtPayableAddress.Multiline = True
        Me.txtPayableAddress.Name = "txtPayableAddress"
        Me.txtPayableAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPayableAddress.Size = New System.Drawing.Size(350, 39)
        Me.txtPayableAddress.TabIndex = 48
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(5, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "ĐC giao hàng"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCopy1
        '
        Appearance7.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance7.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCopy1.Appearance = Appearance7
        Me.btnCopy1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Appearance26.BackColor = System.Drawing.Color.Yellow
        Appearance26.BackColor2 = System.Drawing.Color.White
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnCopy1.HotTrackAppearance = Appearance26
        Me.btnCopy1.Location = New System.Drawing.Point(445, 7)
        Me.btnCopy1.Name = "btnCopy1"
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnCopy1.PressedAppearance = Appearance60
        Me.btnCopy1.Size = New System.Drawing.Size(25, 23)
        Me.btnCopy1.TabIndex = 49
        Me.btnCopy1.Text = "..."
        Me.btnCopy1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopy1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance9
        Me.UltraGroupBox2.Controls.Add(Me.RProduct)
        Me.UltraGroupBox2.Controls.Add(Me.RNumber)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.Location = New System.Drawing.Point(492, 13)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(153, 56)
        Me.UltraGroupBox2.TabIndex = 19
        Me.UltraGroupBox2.Visible = False
        '
        'RProduct
        '
        Me.RProduct.AutoSize = True
        Me.RProduct.BackColor = System.Drawing.Color.Transparent
        Me.RProduct.Checked = True
        Me.RProduct.Location = New System.Drawing.Point(9, 8)
        Me.RProduct.Name = "RProduct"
        Me.RProduct.Size = New System.Drawing.Size(128, 17)
        Me.RProduct.TabIndex = 0
        Me.RProduct.TabStop = True
        Me.RProduct.Text = "Chiết khấu theo hàng"
        Me.RProduct.UseVisualStyleBackColor = False
        '
        'RNumber
        '
        Me.RNumber.AutoSize = True
        Me.RNumber.BackColor = System.Drawing.Color.Transparent
        Me.RNumber.Location = New System.Drawing.Point(9, 30)
        Me.RNumber.Name = "RNumber"
        Me.RNumber.Size = New System.Drawing.Size(130, 17)
        Me.RNumber.TabIndex = 1
        Me.RNumber.Text = "Chiết khấu theo phiếu"
        Me.RNumber.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(741, 127)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(741, 127)
        Me.txtNote.TabIndex = 9
        Me.txtNote.Text = ""
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.txtQuoteIDchar)
        Me.UltraTabPageControl8.Controls.Add(Me.txtQuoteID)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateEdit)
        Me.UltraTabPageControl8.Controls.Add(Me.Label11)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateCreate)
        Me.UltraTabPageControl8.Controls.Add(Me.Label10)
        Me.UltraTabPageControl8.Controls.Add(Me.txtIDSort)
        Me.UltraTabPageControl8.Controls.Add(Me.txtEditor)
        Me.UltraTabPageControl8.Controls.Add(Me.Label9)
        Me.UltraTabPageControl8.Controls.Add(Me.txtSID)
        Me.UltraTabPageControl8.Controls.Add(Me.txtCreator)
        Me.UltraTabPageControl8.Controls.Add(Me.Label5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(741, 127)
        '
        'txtQuoteIDchar
        '
        Me.txtQuoteIDchar.Location = New System.Drawing.Point(608, 6)
        Me.txtQuoteIDchar.MaxLength = 50
        Me.txtQuoteIDchar.Name = "txtQuoteIDchar"
        Me.txtQuoteIDchar.Size = New System.Drawing.Size(53, 22)
        Me.txtQuoteIDchar.TabIndex = 27
        Me.txtQuoteIDchar.Visible = False
        '
        'txtQuoteID
        '
        Me.txtQuoteID.Location = New System.Drawing.Point(608, 31)
        Me.txtQuoteID.MaxLength = 50
        Me.txtQuoteID.Name = "txtQuoteID"
        Me.txtQuoteID.Size = New System.Drawing.Size(53, 22)
        Me.txtQuoteID.TabIndex = 26
        Me.txtQuoteID.Visible = False
        '
        'txtDateEdit
        '
        Appearance226.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance226
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(336, 31)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(249, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Ngày hiệu chỉnh"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateCreate
        '
        Appearance228.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance228
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Location = New System.Drawing.Point(336, 6)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(150, 22)
        Me.txtDateCreate.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(249, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày tạo"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIDSort
        '
        Me.txtIDSort.Location = New System.Drawing.Point(611, 56)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(53, 22)
        Me.txtIDSort.TabIndex = 22
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        '
        'txtEditor
        '
        Appearance224.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance224
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Location = New System.Drawing.Point(90, 31)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(-1, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Người hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSID
        '
        Me.txtSID.Location = New System.Drawing.Point(611, 81)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(53, 22)
        Me.txtSID.TabIndex = 23
        Me.txtSID.Visible = False
        '
        'txtCreator
        '
        Appearance243.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance243
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Location = New System.Drawing.Point(90, 6)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(-1, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Người tạo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSIDFromHQ
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.txtSIDFromHQ.Appearance = Appearance1
        Me.txtSIDFromHQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSIDFromHQ.Location = New System.Drawing.Point(316, 55)
        Me.txtSIDFromHQ.MaxLength = 8
        Me.txtSIDFromHQ.Name = "txtSIDFromHQ"
        Me.txtSIDFromHQ.Size = New System.Drawing.Size(24, 22)
        Me.txtSIDFromHQ.TabIndex = 26
        Me.txtSIDFromHQ.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.grbProductDetail)
        Me.Panel1.Controls.Add(Me.PanelSearch)
        Me.Panel1.Controls.Add(Me.GroupDetail)
        Me.Panel1.Controls.Add(Me.CollapsibleSplitter1)
        Me.Panel1.Controls.Add(Me.GroupListProduct)
        Me.Panel1.Controls.Add(Me.GroupBottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(965, 637)
        Me.Panel1.TabIndex = 1
        '
        'grbProductDetail
        '
        Me.grbProductDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.GuideLine
        Appearance244.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProductDetail.ContentAreaAppearance = Appearance244
        Me.grbProductDetail.ContentPadding.Bottom = 3
        Me.grbProductDetail.ContentPadding.Top = 3
        Me.grbProductDetail.Controls.Add(Me.grdStore)
        Me.grbProductDetail.Controls.Add(Me.GridUnit)
        Me.grbProductDetail.Controls.Add(Me.grid)
        Me.grbProductDetail.Controls.Add(Me.Panel12)
        Me.grbProductDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProductDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbProductDetail.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopInsideBorder
        Me.grbProductDetail.Location = New System.Drawing.Point(0, 269)
        Me.grbProductDetail.Name = "grbProductDetail"
        Me.grbProductDetail.Size = New System.Drawing.Size(742, 332)
        Me.grbProductDetail.TabIndex = 3
        Me.grbProductDetail.Text = "Danh sách hàng đặt"
        '
        'grdStore
        '
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.ForeColor = System.Drawing.Color.Navy
        Me.grdStore.DisplayLayout.Appearance = Appearance16
        Me.grdStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand271.ColHeadersVisible = False
        Me.grdStore.DisplayLayout.BandsSerializer.Add(UltraGridBand271)
        Me.grdStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance247.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance247.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance247.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grdStore.DisplayLayout.Override.HeaderAppearance = Appearance247
        Me.grdStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdStore.Location = New System.Drawing.Point(251, 155)
        Me.grdStore.Name = "grdStore"
        Me.grdStore.Size = New System.Drawing.Size(241, 47)
        Me.grdStore.TabIndex = 14
        Me.grdStore.Text = "UltraDropDown1"
        Me.grdStore.Visible = False
        '
        'GridUnit
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance17
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(317, 43)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(241, 47)
        Me.GridUnit.TabIndex = 4
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'grid
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance18
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand272.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand272.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand272.Override.RowAppearance = Appearance27
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand272)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
    End Sub

End Class
