Partial Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand21 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand28 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand30 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand31 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand32 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand33 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.Label6)
        Me.UltraTabPageControl5.Controls.Add(Me.bntClose)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(880, 140)
        '
        'bntHisSale
        '
        Appearance55.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance55.BackColor2 = System.Drawing.Color.White
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance55.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.Black
        Me.bntHisSale.Appearance = Appearance55
        Me.bntHisSale.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.bntHisSale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance109.BackColor = System.Drawing.Color.Yellow
        Appearance109.BackColor2 = System.Drawing.Color.White
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.bntHisSale.HotTrackAppearance = Appearance109
        Me.bntHisSale.Location = New System.Drawing.Point(710, 25)
        Me.bntHisSale.Name = "bntHisSale"
        Appearance104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance104.BackColor2 = System.Drawing.Color.White
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.bntHisSale.PressedAppearance = Appearance104
        Me.bntHisSale.Size = New System.Drawing.Size(167, 22)
        Me.bntHisSale.TabIndex = 104
        Me.bntHisSale.Text = "Lịch sử mua hàng - F10"
        Me.ToolTip1.SetToolTip(Me.bntHisSale, "Kiểm tra chương trình chiết khấu-khuyến mãi áp dụng cho phiếu xuất hàng.")
        Me.bntHisSale.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntHisSale.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbnvgiao
        '
        Me.lbnvgiao.AutoSize = True
        Me.lbnvgiao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbnvgiao.Location = New System.Drawing.Point(279, 121)
        Me.lbnvgiao.Name = "lbnvgiao"
        Me.lbnvgiao.Size = New System.Drawing.Size(78, 13)
        Me.lbnvgiao.TabIndex = 39
        Me.lbnvgiao.Text = "Nhân viên giao"
        Me.lbnvgiao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboNVGiao
        '
        Me.cboNVGiao.AutoEdit = False
        Me.cboNVGiao.AutoSize = False
        Me.cboNVGiao.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboNVGiao.DisplayLayout.Appearance = Appearance57
        Me.cboNVGiao.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand21.ColHeadersVisible = False
        Me.cboNVGiao.DisplayLayout.BandsSerializer.Add(UltraGridBand21)
        Me.cboNVGiao.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNVGiao.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance59.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance59.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNVGiao.DisplayLayout.GroupByBox.Appearance = Appearance59
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNVGiao.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance60
        Me.cboNVGiao.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance100.BackColor2 = System.Drawing.SystemColors.Control
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNVGiao.DisplayLayout.GroupByBox.PromptAppearance = Appearance100
        Me.cboNVGiao.DisplayLayout.MaxColScrollRegions = 1
        Me.cboNVGiao.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboNVGiao.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboNVGiao.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        Me.cboNVGiao.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboNVGiao.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Me.cboNVGiao.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboNVGiao.DisplayLayout.Override.CellAppearance = Appearance35
        Me.cboNVGiao.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboNVGiao.DisplayLayout.Override.CellPadding = 0
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNVGiao.DisplayLayout.Override.GroupByRowAppearance = Appearance31
        Appearance7.TextHAlignAsString = "Left"
        Me.cboNVGiao.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.cboNVGiao.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboNVGiao.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.cboNVGiao.DisplayLayout.Override.RowAppearance = Appearance8
        Me.cboNVGiao.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboNVGiao.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.cboNVGiao.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboNVGiao.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboNVGiao.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboNVGiao.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboNVGiao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNVGiao.Location = New System.Drawing.Point(375, 118)
        Me.cboNVGiao.Name = "cboNVGiao"
        Me.cboNVGiao.Size = New System.Drawing.Size(230, 22)
        Me.cboNVGiao.TabIndex = 11
        '
        'txtChar
        '
        Me.txtChar.Location = New System.Drawing.Point(317, 117)
        Me.txtChar.MaxLength = 50
        Me.txtChar.Name = "txtChar"
        Me.txtChar.Size = New System.Drawing.Size(88, 22)
        Me.txtChar.TabIndex = 5
        Me.txtChar.Visible = False
        '
        'txtCardNo
        '
        Me.txtCardNo.Location = New System.Drawing.Point(563, 25)
        Me.txtCardNo.MaxLength = 50
        Me.txtCardNo.Name = "txtCardNo"
        Me.txtCardNo.Size = New System.Drawing.Size(96, 22)
        Me.txtCardNo.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtCardNo, "Số hóa đơn")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(498, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 13)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "Mã thẻ"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbKyHieuHD
        '
        Me.lbKyHieuHD.AutoSize = True
        Me.lbKyHieuHD.BackColor = System.Drawing.Color.Transparent
        Me.lbKyHieuHD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKyHieuHD.Location = New System.Drawing.Point(665, 5)
        Me.lbKyHieuHD.Name = "lbKyHieuHD"
        Me.lbKyHieuHD.Size = New System.Drawing.Size(42, 13)
        Me.lbKyHieuHD.TabIndex = 35
        Me.lbKyHieuHD.Text = "Ký hiệu"
        Me.lbKyHieuHD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(668, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(21, 13)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "ĐT"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboObject
        '
        Me.cboObject.AutoEdit = False
        Me.cboObject.AutoSize = False
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance44
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand28.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand28)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance24
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance11
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Appearance34.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance33
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(259, 48)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(400, 22)
        Me.cboObject.TabIndex = 7
        '
        'cboEmployee
        '
        Me.cboEmployee.AutoEdit = False
        Me.cboEmployee.AutoSize = False
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance51
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand30.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand30)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance102.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance102.BackColor2 = System.Drawing.SystemColors.Control
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance102.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance102
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance43
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance47
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Appearance48.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance48
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance52.BackColor = System.Drawing.SystemColors.Control
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance52
        Appearance10.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance3
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(90, 117)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(168, 22)
        Me.cboEmployee.TabIndex = 10
        '
        'CboObjectGroup
        '
        Me.CboObjectGroup.AutoEdit = False
        Me.CboObjectGroup.AutoSize = False
        Me.CboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Appearance110.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboObjectGroup.DisplayLayout.Appearance = Appearance110
        Me.CboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand31.ColHeadersVisible = False
        Me.CboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand31)
        Me.CboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance111.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance111.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance111.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance111
        Appearance112.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance112
        Me.CboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance113.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance113.BackColor2 = System.Drawing.SystemColors.Control
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance113
        Me.CboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.CboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance114
        Appearance115.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance115.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance115
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance116
        Appearance117.BorderColor = System.Drawing.Color.Silver
        Appearance117.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance117
        Me.CboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance118.BackColor = System.Drawing.SystemColors.Control
        Appearance118.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance118.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance118.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance118
        Appearance119.TextHAlignAsString = "Left"
        Me.CboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance119
        Me.CboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance120.BackColor = System.Drawing.SystemColors.Window
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Me.CboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance120
        Me.CboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance121.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance121
        Me.CboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboObjectGroup.Location = New System.Drawing.Point(90, 25)
        Me.CboObjectGroup.Name = "CboObjectGroup"
        Me.CboObjectGroup.Size = New System.Drawing.Size(387, 22)
        Me.CboObjectGroup.TabIndex = 5
        '
        'cboListCurr
        '
        Me.cboListCurr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboListCurr.FormattingEnabled = True
        Me.cboListCurr.Location = New System.Drawing.Point(451, 118)
        Me.cboListCurr.Name = "cboListCurr"
        Me.cboListCurr.Size = New System.Drawing.Size(61, 21)
        Me.cboListCurr.TabIndex = 33
        Me.cboListCurr.Visible = False
        '
        'lbListCurr
        '
        Me.lbListCurr.AutoSize = True
        Me.lbListCurr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbListCurr.Location = New System.Drawing.Point(407, 120)
        Me.lbListCurr.Name = "lbListCurr"
        Me.lbListCurr.Size = New System.Drawing.Size(40, 13)
        Me.lbListCurr.TabIndex = 32
        Me.lbListCurr.Text = "Tiền tệ"
        Me.lbListCurr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbListCurr.Visible = False
        '
        'lbExt2VND
        '
        Me.lbExt2VND.AutoSize = True
        Me.lbExt2VND.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExt2VND.Location = New System.Drawing.Point(523, 120)
        Me.lbExt2VND.Name = "lbExt2VND"
        Me.lbExt2VND.Size = New System.Drawing.Size(32, 13)
        Me.lbExt2VND.TabIndex = 31
        Me.lbExt2VND.Text = "Tỉ giá"
        Me.lbExt2VND.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbExt2VND.Visible = False
        '
        'txtExchangeVND
        '
        Appearance122.BackColor = System.Drawing.Color.LemonChiffon
        Appearance122.ForeColor = System.Drawing.Color.DarkRed
        Appearance122.TextHAlignAsString = "Right"
        Appearance122.TextVAlignAsString = "Middle"
        Me.txtExchangeVND.Appearance = Appearance122
        Me.txtExchangeVND.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtExchangeVND.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExchangeVND.Location = New System.Drawing.Point(559, 117)
        Me.txtExchangeVND.MaxLength = 50
        Me.txtExchangeVND.Name = "txtExchangeVND"
        Me.txtExchangeVND.Size = New System.Drawing.Size(100, 22)
        Me.txtExchangeVND.TabIndex = 29
        Me.txtExchangeVND.TabStop = False
        Me.txtExchangeVND.Text = "0"
        Me.txtExchangeVND.Visible = False
        '
        'lblStore1
        '
        Me.lblStore1.AutoSize = True
        Me.lblStore1.BackColor = System.Drawing.Color.Transparent
        Me.lblStore1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore1.Location = New System.Drawing.Point(667, 28)
        Me.lblStore1.Name = "lblStore1"
        Me.lblStore1.Size = New System.Drawing.Size(25, 13)
        Me.lblStore1.TabIndex = 27
        Me.lblStore1.Text = "Kho"
        Me.lblStore1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStore1.Visible = False
        '
        'cboStore1
        '
        Me.cboStore1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance123.BackColor = System.Drawing.SystemColors.Window
        Appearance123.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore1.DisplayLayout.Appearance = Appearance123
        Me.cboStore1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand32.ColHeadersVisible = False
        Me.cboStore1.DisplayLayout.BandsSerializer.Add(UltraGridBand32)
        Me.cboStore1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance124.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance124.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance124.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.GroupByBox.Appearance = Appearance124
        Appearance125.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance125
        Me.cboStore1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance126.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance126.BackColor2 = System.Drawing.SystemColors.Control
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance126.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore1.DisplayLayout.GroupByBox.PromptAppearance = Appearance126
        Me.cboStore1.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance127.BackColor = System.Drawing.SystemColors.Window
        Appearance127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore1.DisplayLayout.Override.ActiveCellAppearance = Appearance127
        Appearance128.BackColor = System.Drawing.SystemColors.Highlight
        Appearance128.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore1.DisplayLayout.Override.ActiveRowAppearance = Appearance128
        Me.cboStore1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance129.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.Override.CardAreaAppearance = Appearance129
        Appearance130.BorderColor = System.Drawing.Color.Silver
        Appearance130.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore1.DisplayLayout.Override.CellAppearance = Appearance130
        Me.cboStore1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStore1.DisplayLayout.Override.CellPadding = 0
        Appearance131.BackColor = System.Drawing.SystemColors.Control
        Appearance131.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance131.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance131.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance131.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore1.DisplayLayout.Override.GroupByRowAppearance = Appearance131
        Appearance132.TextHAlignAsString = "Left"
        Me.cboStore1.DisplayLayout.Override.HeaderAppearance = Appearance132
        Me.cboStore1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance133.BackColor = System.Drawing.SystemColors.Window
        Appearance133.BorderColor = System.Drawing.Color.Silver
        Me.cboStore1.DisplayLayout.Override.RowAppearance = Appearance133
        Me.cboStore1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance134.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance134
        Me.cboStore1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboStore1.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStore1.Location = New System.Drawing.Point(711, 24)
        Me.cboStore1.Name = "cboStore1"
        Me.cboStore1.Size = New System.Drawing.Size(166, 23)
        Me.cboStore1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cboStore1, "Đơn giá")
        '
        'LinkGroupObject
        '
        Me.LinkGroupObject.AutoSize = True
        Me.LinkGroupObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkGroupObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroupObject.Location = New System.Drawing.Point(4, 27)
        Me.LinkGroupObject.Name = "LinkGroupObject"
        Me.LinkGroupObject.Size = New System.Drawing.Size(82, 13)
        Me.LinkGroupObject.TabIndex = 100
        Me.LinkGroupObject.TabStop = True
        Me.LinkGroupObject.Text = "Nhóm khách (*)"
        '
        'cboObjectID
        '
        Me.cboObjectID.AutoEdit = False
        Me.cboObjectID.AutoSize = False
        Me.cboObjectID.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance135.BackColor = System.Drawing.SystemColors.Window
        Appearance135.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjectID.DisplayLayout.Appearance = Appearance135
        Me.cboObjectID.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand33.ColHeadersVisible = False
        Me.cboObjectID.DisplayLayout.BandsSerializer.Add(UltraGridBand33)
        Me.cboObjectID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjectID.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance136.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance136.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance136.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance136.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectID.DisplayLayout.GroupByBox.Appearance = Appearance136
        Appearance137.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectID.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance137
        Me.cboObjectID.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance138.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance138.BackColor2 = System.Drawing.SystemColors.Control
        Appearance138.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance138.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectID.DisplayLayout.GroupByBox.PromptAppearance = Appearance138
        Me.cboObjectID.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjectID.DisplayLayout.MaxRowScrollRegions = 1
        Appearance139.BackColor = System.Drawing.SystemColors.Window
        Appearance139.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectID.DisplayLayout.Override.ActiveCellAppearance = Appearance139
        Appearance140.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance140.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectID.DisplayLayout.Override.ActiveRowAppearance = Appearance140
        Me.cboObjectID.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjectID.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance141.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjectID.DisplayLayout.Override.CardAreaAppearance = Appearance141
        Appearance142.BorderColor = System.Drawing.Color.Silver
        Appearance142.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjectID.DisplayLayout.Override.CellAppearance = Appearance142
        Me.cboObjectID.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObjectID.DisplayLayout.Override.CellPadding = 0
    End Sub

End Class
