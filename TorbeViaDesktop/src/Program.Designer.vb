Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand60 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand61 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand62 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand63 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand64 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand65 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand66 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox7.Location = New System.Drawing.Point(306, 8)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(502, 126)
        Me.UltraGroupBox7.TabIndex = 18
        Me.UltraGroupBox7.Text = "Phương thức Nhập-Xuất hệ thống"
        '
        'cboXuatKyGui
        '
        Me.cboXuatKyGui.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboXuatKyGui.DisplayLayout.Appearance = Appearance55
        Me.cboXuatKyGui.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand60.ColHeadersVisible = False
        Me.cboXuatKyGui.DisplayLayout.BandsSerializer.Add(UltraGridBand60)
        Me.cboXuatKyGui.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboXuatKyGui.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance56.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.BorderColor = System.Drawing.SystemColors.Window
        Me.cboXuatKyGui.DisplayLayout.GroupByBox.Appearance = Appearance56
        Appearance57.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboXuatKyGui.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance57
        Me.cboXuatKyGui.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance58.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance58.BackColor2 = System.Drawing.SystemColors.Control
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboXuatKyGui.DisplayLayout.GroupByBox.PromptAppearance = Appearance58
        Me.cboXuatKyGui.DisplayLayout.MaxColScrollRegions = 1
        Me.cboXuatKyGui.DisplayLayout.MaxRowScrollRegions = 1
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboXuatKyGui.DisplayLayout.Override.ActiveCellAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Highlight
        Appearance60.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboXuatKyGui.DisplayLayout.Override.ActiveRowAppearance = Appearance60
        Me.cboXuatKyGui.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboXuatKyGui.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Me.cboXuatKyGui.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboXuatKyGui.DisplayLayout.Override.CellAppearance = Appearance62
        Me.cboXuatKyGui.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboXuatKyGui.DisplayLayout.Override.CellPadding = 0
        Appearance63.BackColor = System.Drawing.SystemColors.Control
        Appearance63.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance63.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance63.BorderColor = System.Drawing.SystemColors.Window
        Me.cboXuatKyGui.DisplayLayout.Override.GroupByRowAppearance = Appearance63
        Appearance64.TextHAlignAsString = "Left"
        Me.cboXuatKyGui.DisplayLayout.Override.HeaderAppearance = Appearance64
        Me.cboXuatKyGui.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboXuatKyGui.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Me.cboXuatKyGui.DisplayLayout.Override.RowAppearance = Appearance65
        Me.cboXuatKyGui.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboXuatKyGui.DisplayLayout.Override.TemplateAddRowAppearance = Appearance66
        Me.cboXuatKyGui.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboXuatKyGui.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboXuatKyGui.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboXuatKyGui.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboXuatKyGui.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboXuatKyGui.Location = New System.Drawing.Point(254, 39)
        Me.cboXuatKyGui.Name = "cboXuatKyGui"
        Me.cboXuatKyGui.Size = New System.Drawing.Size(224, 23)
        Me.cboXuatKyGui.TabIndex = 20
        '
        'cboNhapTraKyGui
        '
        Me.cboNhapTraKyGui.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboNhapTraKyGui.DisplayLayout.Appearance = Appearance67
        Me.cboNhapTraKyGui.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand61.ColHeadersVisible = False
        Me.cboNhapTraKyGui.DisplayLayout.BandsSerializer.Add(UltraGridBand61)
        Me.cboNhapTraKyGui.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNhapTraKyGui.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNhapTraKyGui.DisplayLayout.GroupByBox.Appearance = Appearance68
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNhapTraKyGui.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance69
        Me.cboNhapTraKyGui.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance70.BackColor2 = System.Drawing.SystemColors.Control
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNhapTraKyGui.DisplayLayout.GroupByBox.PromptAppearance = Appearance70
        Me.cboNhapTraKyGui.DisplayLayout.MaxColScrollRegions = 1
        Me.cboNhapTraKyGui.DisplayLayout.MaxRowScrollRegions = 1
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboNhapTraKyGui.DisplayLayout.Override.ActiveCellAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.SystemColors.Highlight
        Appearance72.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboNhapTraKyGui.DisplayLayout.Override.ActiveRowAppearance = Appearance72
        Me.cboNhapTraKyGui.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboNhapTraKyGui.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Me.cboNhapTraKyGui.DisplayLayout.Override.CardAreaAppearance = Appearance73
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Appearance74.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboNhapTraKyGui.DisplayLayout.Override.CellAppearance = Appearance74
        Me.cboNhapTraKyGui.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboNhapTraKyGui.DisplayLayout.Override.CellPadding = 0
        Appearance75.BackColor = System.Drawing.SystemColors.Control
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNhapTraKyGui.DisplayLayout.Override.GroupByRowAppearance = Appearance75
        Appearance76.TextHAlignAsString = "Left"
        Me.cboNhapTraKyGui.DisplayLayout.Override.HeaderAppearance = Appearance76
        Me.cboNhapTraKyGui.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboNhapTraKyGui.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.cboNhapTraKyGui.DisplayLayout.Override.RowAppearance = Appearance77
        Me.cboNhapTraKyGui.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboNhapTraKyGui.DisplayLayout.Override.TemplateAddRowAppearance = Appearance78
        Me.cboNhapTraKyGui.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboNhapTraKyGui.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboNhapTraKyGui.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboNhapTraKyGui.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboNhapTraKyGui.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNhapTraKyGui.Location = New System.Drawing.Point(254, 85)
        Me.cboNhapTraKyGui.Name = "cboNhapTraKyGui"
        Me.cboNhapTraKyGui.Size = New System.Drawing.Size(224, 23)
        Me.cboNhapTraKyGui.TabIndex = 20
        '
        'cboOtherOrder
        '
        Me.cboOtherOrder.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboOtherOrder.DisplayLayout.Appearance = Appearance79
        Me.cboOtherOrder.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand62.ColHeadersVisible = False
        Me.cboOtherOrder.DisplayLayout.BandsSerializer.Add(UltraGridBand62)
        Me.cboOtherOrder.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOtherOrder.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance80.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOtherOrder.DisplayLayout.GroupByBox.Appearance = Appearance80
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOtherOrder.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance81
        Me.cboOtherOrder.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance82.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance82.BackColor2 = System.Drawing.SystemColors.Control
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance82.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOtherOrder.DisplayLayout.GroupByBox.PromptAppearance = Appearance82
        Me.cboOtherOrder.DisplayLayout.MaxColScrollRegions = 1
        Me.cboOtherOrder.DisplayLayout.MaxRowScrollRegions = 1
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboOtherOrder.DisplayLayout.Override.ActiveCellAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.SystemColors.Highlight
        Appearance84.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboOtherOrder.DisplayLayout.Override.ActiveRowAppearance = Appearance84
        Me.cboOtherOrder.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboOtherOrder.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Me.cboOtherOrder.DisplayLayout.Override.CardAreaAppearance = Appearance85
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Appearance86.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboOtherOrder.DisplayLayout.Override.CellAppearance = Appearance86
        Me.cboOtherOrder.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboOtherOrder.DisplayLayout.Override.CellPadding = 0
        Appearance87.BackColor = System.Drawing.SystemColors.Control
        Appearance87.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance87.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance87.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOtherOrder.DisplayLayout.Override.GroupByRowAppearance = Appearance87
        Appearance88.TextHAlignAsString = "Left"
        Me.cboOtherOrder.DisplayLayout.Override.HeaderAppearance = Appearance88
        Me.cboOtherOrder.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboOtherOrder.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.cboOtherOrder.DisplayLayout.Override.RowAppearance = Appearance89
        Me.cboOtherOrder.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance90.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboOtherOrder.DisplayLayout.Override.TemplateAddRowAppearance = Appearance90
        Me.cboOtherOrder.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboOtherOrder.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboOtherOrder.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboOtherOrder.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboOtherOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOtherOrder.Location = New System.Drawing.Point(13, 85)
        Me.cboOtherOrder.Name = "cboOtherOrder"
        Me.cboOtherOrder.Size = New System.Drawing.Size(224, 23)
        Me.cboOtherOrder.TabIndex = 20
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(251, 71)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(94, 13)
        Me.Label51.TabIndex = 19
        Me.Label51.Text = "4. Nhập trả ký gửi"
        '
        'cboOtherImport
        '
        Me.cboOtherImport.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboOtherImport.DisplayLayout.Appearance = Appearance91
        Me.cboOtherImport.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand63.ColHeadersVisible = False
        Me.cboOtherImport.DisplayLayout.BandsSerializer.Add(UltraGridBand63)
        Me.cboOtherImport.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOtherImport.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance92.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOtherImport.DisplayLayout.GroupByBox.Appearance = Appearance92
        Appearance93.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOtherImport.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance93
        Me.cboOtherImport.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance94.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance94.BackColor2 = System.Drawing.SystemColors.Control
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance94.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOtherImport.DisplayLayout.GroupByBox.PromptAppearance = Appearance94
        Me.cboOtherImport.DisplayLayout.MaxColScrollRegions = 1
        Me.cboOtherImport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboOtherImport.DisplayLayout.Override.ActiveCellAppearance = Appearance95
        Appearance96.BackColor = System.Drawing.SystemColors.Highlight
        Appearance96.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboOtherImport.DisplayLayout.Override.ActiveRowAppearance = Appearance96
        Me.cboOtherImport.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboOtherImport.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Me.cboOtherImport.DisplayLayout.Override.CardAreaAppearance = Appearance97
        Appearance98.BorderColor = System.Drawing.Color.Silver
        Appearance98.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboOtherImport.DisplayLayout.Override.CellAppearance = Appearance98
        Me.cboOtherImport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboOtherImport.DisplayLayout.Override.CellPadding = 0
        Appearance99.BackColor = System.Drawing.SystemColors.Control
        Appearance99.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance99.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOtherImport.DisplayLayout.Override.GroupByRowAppearance = Appearance99
        Appearance100.TextHAlignAsString = "Left"
        Me.cboOtherImport.DisplayLayout.Override.HeaderAppearance = Appearance100
        Me.cboOtherImport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboOtherImport.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.cboOtherImport.DisplayLayout.Override.RowAppearance = Appearance31
        Me.cboOtherImport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboOtherImport.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Me.cboOtherImport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboOtherImport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboOtherImport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboOtherImport.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboOtherImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOtherImport.Location = New System.Drawing.Point(13, 39)
        Me.cboOtherImport.Name = "cboOtherImport"
        Me.cboOtherImport.Size = New System.Drawing.Size(224, 23)
        Me.cboOtherImport.TabIndex = 20
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(251, 23)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(74, 13)
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "3. Xuất ký gửi"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 71)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(113, 13)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "2. Xuất điều chỉnh kho"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 23)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(116, 13)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "1. Nhập điều chỉnh kho"
        '
        'UltraGroupBox6
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox6.Appearance = Appearance1
        Me.UltraGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance2.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox6.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox6.Controls.Add(Me.cboThuTamUng)
        Me.UltraGroupBox6.Controls.Add(Me.Label41)
        Me.UltraGroupBox6.Controls.Add(Me.cboTransCurrInc)
        Me.UltraGroupBox6.Controls.Add(Me.Label40)
        Me.UltraGroupBox6.Controls.Add(Me.cboTransCurrOut)
        Me.UltraGroupBox6.Controls.Add(Me.Label39)
        Me.UltraGroupBox6.Controls.Add(Me.cboPayTermTU)
        Me.UltraGroupBox6.Controls.Add(Me.cboPayTermCL)
        Me.UltraGroupBox6.Controls.Add(Me.cboPayTermHH)
        Me.UltraGroupBox6.Controls.Add(Me.Label18)
        Me.UltraGroupBox6.Controls.Add(Me.Label17)
        Me.UltraGroupBox6.Controls.Add(Me.Label21)
        Me.UltraGroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox6.Location = New System.Drawing.Point(7, 8)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(293, 332)
        Me.UltraGroupBox6.TabIndex = 18
        Me.UltraGroupBox6.Text = "Phương thức Thu-Chi hệ thống"
        '
        'cboThuTamUng
        '
        Me.cboThuTamUng.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboThuTamUng.DisplayLayout.Appearance = Appearance3
        Me.cboThuTamUng.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand64.ColHeadersVisible = False
        Me.cboThuTamUng.DisplayLayout.BandsSerializer.Add(UltraGridBand64)
        Me.cboThuTamUng.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboThuTamUng.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.cboThuTamUng.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboThuTamUng.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.cboThuTamUng.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboThuTamUng.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.cboThuTamUng.DisplayLayout.MaxColScrollRegions = 1
        Me.cboThuTamUng.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboThuTamUng.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboThuTamUng.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.cboThuTamUng.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboThuTamUng.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.cboThuTamUng.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboThuTamUng.DisplayLayout.Override.CellAppearance = Appearance10
        Me.cboThuTamUng.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboThuTamUng.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.cboThuTamUng.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.TextHAlignAsString = "Left"
        Me.cboThuTamUng.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.cboThuTamUng.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboThuTamUng.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.cboThuTamUng.DisplayLayout.Override.RowAppearance = Appearance13
        Me.cboThuTamUng.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboThuTamUng.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.cboThuTamUng.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboThuTamUng.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboThuTamUng.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboThuTamUng.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboThuTamUng.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboThuTamUng.Location = New System.Drawing.Point(28, 265)
        Me.cboThuTamUng.Name = "cboThuTamUng"
        Me.cboThuTamUng.Size = New System.Drawing.Size(221, 23)
        Me.cboThuTamUng.TabIndex = 26
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(25, 249)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(102, 13)
        Me.Label41.TabIndex = 25
        Me.Label41.Text = "6. Thu tiền tạm ứng"
        '
        'cboTransCurrInc
        '
        Me.cboTransCurrInc.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboTransCurrInc.DisplayLayout.Appearance = Appearance15
        Me.cboTransCurrInc.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand65.ColHeadersVisible = False
        Me.cboTransCurrInc.DisplayLayout.BandsSerializer.Add(UltraGridBand65)
        Me.cboTransCurrInc.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTransCurrInc.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTransCurrInc.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTransCurrInc.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.cboTransCurrInc.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTransCurrInc.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.cboTransCurrInc.DisplayLayout.MaxColScrollRegions = 1
        Me.cboTransCurrInc.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTransCurrInc.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboTransCurrInc.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.cboTransCurrInc.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboTransCurrInc.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.cboTransCurrInc.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboTransCurrInc.DisplayLayout.Override.CellAppearance = Appearance22
        Me.cboTransCurrInc.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboTransCurrInc.DisplayLayout.Override.CellPadding = 0
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTransCurrInc.DisplayLayout.Override.GroupByRowAppearance = Appearance23
        Appearance24.TextHAlignAsString = "Left"
        Me.cboTransCurrInc.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.cboTransCurrInc.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboTransCurrInc.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.cboTransCurrInc.DisplayLayout.Override.RowAppearance = Appearance25
        Me.cboTransCurrInc.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboTransCurrInc.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.cboTransCurrInc.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboTransCurrInc.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboTransCurrInc.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboTransCurrInc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboTransCurrInc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTransCurrInc.Location = New System.Drawing.Point(28, 219)
        Me.cboTransCurrInc.Name = "cboTransCurrInc"
        Me.cboTransCurrInc.Size = New System.Drawing.Size(221, 23)
        Me.cboTransCurrInc.TabIndex = 24
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(25, 203)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 13)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "5. Thu luân chuyển tiền"
        '
        'cboTransCurrOut
        '
        Me.cboTransCurrOut.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboTransCurrOut.DisplayLayout.Appearance = Appearance27
        Me.cboTransCurrOut.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand66.ColHeadersVisible = False
        Me.cboTransCurrOut.DisplayLayout.BandsSerializer.Add(UltraGridBand66)
        Me.cboTransCurrOut.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTransCurrOut.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTransCurrOut.DisplayLayout.GroupByBox.Appearance = Appearance28
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTransCurrOut.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance29
        Me.cboTransCurrOut.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance30.BackColor2 = System.Drawing.SystemColors.Control
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTransCurrOut.DisplayLayout.GroupByBox.PromptAppearance = Appearance30
        Me.cboTransCurrOut.DisplayLayout.MaxColScrollRegions = 1
    End Sub

End Class
