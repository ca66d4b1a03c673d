Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigProgram))
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand20 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab23 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab24 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab25 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab26 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab27 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab28 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance225 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance227 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cboTransCurrOut
        '
        Me.cboTransCurrOut.DisplayLayout.MaxRowScrollRegions = 1
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Appearance76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTransCurrOut.DisplayLayout.Override.ActiveCellAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.SystemColors.Highlight
        Appearance77.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboTransCurrOut.DisplayLayout.Override.ActiveRowAppearance = Appearance77
        Me.cboTransCurrOut.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboTransCurrOut.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Me.cboTransCurrOut.DisplayLayout.Override.CardAreaAppearance = Appearance78
        Appearance79.BorderColor = System.Drawing.Color.Silver
        Appearance79.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboTransCurrOut.DisplayLayout.Override.CellAppearance = Appearance79
        Me.cboTransCurrOut.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboTransCurrOut.DisplayLayout.Override.CellPadding = 0
        Appearance80.BackColor = System.Drawing.SystemColors.Control
        Appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance80.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTransCurrOut.DisplayLayout.Override.GroupByRowAppearance = Appearance80
        Appearance81.TextHAlignAsString = "Left"
        Me.cboTransCurrOut.DisplayLayout.Override.HeaderAppearance = Appearance81
        Me.cboTransCurrOut.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboTransCurrOut.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Me.cboTransCurrOut.DisplayLayout.Override.RowAppearance = Appearance82
        Me.cboTransCurrOut.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance83.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboTransCurrOut.DisplayLayout.Override.TemplateAddRowAppearance = Appearance83
        Me.cboTransCurrOut.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboTransCurrOut.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboTransCurrOut.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboTransCurrOut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboTransCurrOut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTransCurrOut.Location = New System.Drawing.Point(28, 174)
        Me.cboTransCurrOut.Name = "cboTransCurrOut"
        Me.cboTransCurrOut.Size = New System.Drawing.Size(221, 23)
        Me.cboTransCurrOut.TabIndex = 22
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(25, 158)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(117, 13)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "4. Chi luân chuyển tiền"
        '
        'cboPayTermTU
        '
        Me.cboPayTermTU.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPayTermTU.DisplayLayout.Appearance = Appearance84
        Me.cboPayTermTU.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboPayTermTU.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboPayTermTU.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPayTermTU.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance85.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance85.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance85.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPayTermTU.DisplayLayout.GroupByBox.Appearance = Appearance85
        Appearance86.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPayTermTU.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance86
        Me.cboPayTermTU.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance87.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance87.BackColor2 = System.Drawing.SystemColors.Control
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance87.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPayTermTU.DisplayLayout.GroupByBox.PromptAppearance = Appearance87
        Me.cboPayTermTU.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPayTermTU.DisplayLayout.MaxRowScrollRegions = 1
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Appearance88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPayTermTU.DisplayLayout.Override.ActiveCellAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.SystemColors.Highlight
        Appearance89.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPayTermTU.DisplayLayout.Override.ActiveRowAppearance = Appearance89
        Me.cboPayTermTU.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPayTermTU.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Me.cboPayTermTU.DisplayLayout.Override.CardAreaAppearance = Appearance90
        Appearance91.BorderColor = System.Drawing.Color.Silver
        Appearance91.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPayTermTU.DisplayLayout.Override.CellAppearance = Appearance91
        Me.cboPayTermTU.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPayTermTU.DisplayLayout.Override.CellPadding = 0
        Appearance92.BackColor = System.Drawing.SystemColors.Control
        Appearance92.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance92.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance92.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPayTermTU.DisplayLayout.Override.GroupByRowAppearance = Appearance92
        Appearance93.TextHAlignAsString = "Left"
        Me.cboPayTermTU.DisplayLayout.Override.HeaderAppearance = Appearance93
        Me.cboPayTermTU.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPayTermTU.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Me.cboPayTermTU.DisplayLayout.Override.RowAppearance = Appearance94
        Me.cboPayTermTU.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPayTermTU.DisplayLayout.Override.TemplateAddRowAppearance = Appearance95
        Me.cboPayTermTU.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPayTermTU.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPayTermTU.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPayTermTU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPayTermTU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayTermTU.Location = New System.Drawing.Point(28, 129)
        Me.cboPayTermTU.Name = "cboPayTermTU"
        Me.cboPayTermTU.Size = New System.Drawing.Size(221, 23)
        Me.cboPayTermTU.TabIndex = 20
        '
        'cboPayTermCL
        '
        Me.cboPayTermCL.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPayTermCL.DisplayLayout.Appearance = Appearance96
        Me.cboPayTermCL.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.ColHeadersVisible = False
        Me.cboPayTermCL.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboPayTermCL.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPayTermCL.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPayTermCL.DisplayLayout.GroupByBox.Appearance = Appearance97
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPayTermCL.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance98
        Me.cboPayTermCL.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance99.BackColor2 = System.Drawing.SystemColors.Control
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPayTermCL.DisplayLayout.GroupByBox.PromptAppearance = Appearance99
        Me.cboPayTermCL.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPayTermCL.DisplayLayout.MaxRowScrollRegions = 1
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPayTermCL.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.SystemColors.Highlight
        Appearance101.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPayTermCL.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.cboPayTermCL.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPayTermCL.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Me.cboPayTermCL.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Appearance103.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPayTermCL.DisplayLayout.Override.CellAppearance = Appearance103
        Me.cboPayTermCL.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPayTermCL.DisplayLayout.Override.CellPadding = 0
        Appearance104.BackColor = System.Drawing.SystemColors.Control
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPayTermCL.DisplayLayout.Override.GroupByRowAppearance = Appearance104
        Appearance105.TextHAlignAsString = "Left"
        Me.cboPayTermCL.DisplayLayout.Override.HeaderAppearance = Appearance105
        Me.cboPayTermCL.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPayTermCL.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.cboPayTermCL.DisplayLayout.Override.RowAppearance = Appearance106
        Me.cboPayTermCL.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance107.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPayTermCL.DisplayLayout.Override.TemplateAddRowAppearance = Appearance107
        Me.cboPayTermCL.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPayTermCL.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPayTermCL.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPayTermCL.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPayTermCL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayTermCL.Location = New System.Drawing.Point(28, 83)
        Me.cboPayTermCL.Name = "cboPayTermCL"
        Me.cboPayTermCL.Size = New System.Drawing.Size(221, 23)
        Me.cboPayTermCL.TabIndex = 20
        '
        'cboPayTermHH
        '
        Me.cboPayTermHH.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPayTermHH.DisplayLayout.Appearance = Appearance108
        Me.cboPayTermHH.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand9.ColHeadersVisible = False
        Me.cboPayTermHH.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboPayTermHH.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPayTermHH.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance109.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance109.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance109.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPayTermHH.DisplayLayout.GroupByBox.Appearance = Appearance109
        Appearance110.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPayTermHH.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance110
        Me.cboPayTermHH.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance111.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance111.BackColor2 = System.Drawing.SystemColors.Control
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance111.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPayTermHH.DisplayLayout.GroupByBox.PromptAppearance = Appearance111
        Me.cboPayTermHH.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPayTermHH.DisplayLayout.MaxRowScrollRegions = 1
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Appearance112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPayTermHH.DisplayLayout.Override.ActiveCellAppearance = Appearance112
        Appearance113.BackColor = System.Drawing.SystemColors.Highlight
        Appearance113.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPayTermHH.DisplayLayout.Override.ActiveRowAppearance = Appearance113
        Me.cboPayTermHH.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPayTermHH.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Me.cboPayTermHH.DisplayLayout.Override.CardAreaAppearance = Appearance114
        Appearance115.BorderColor = System.Drawing.Color.Silver
        Appearance115.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPayTermHH.DisplayLayout.Override.CellAppearance = Appearance115
        Me.cboPayTermHH.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPayTermHH.DisplayLayout.Override.CellPadding = 0
        Appearance116.BackColor = System.Drawing.SystemColors.Control
        Appearance116.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance116.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance116.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPayTermHH.DisplayLayout.Override.GroupByRowAppearance = Appearance116
        Appearance117.TextHAlignAsString = "Left"
        Me.cboPayTermHH.DisplayLayout.Override.HeaderAppearance = Appearance117
        Me.cboPayTermHH.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPayTermHH.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance118.BackColor = System.Drawing.SystemColors.Window
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Me.cboPayTermHH.DisplayLayout.Override.RowAppearance = Appearance118
        Me.cboPayTermHH.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance119.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPayTermHH.DisplayLayout.Override.TemplateAddRowAppearance = Appearance119
        Me.cboPayTermHH.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPayTermHH.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPayTermHH.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPayTermHH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPayTermHH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayTermHH.Location = New System.Drawing.Point(28, 39)
        Me.cboPayTermHH.Name = "cboPayTermHH"
        Me.cboPayTermHH.Size = New System.Drawing.Size(221, 23)
        Me.cboPayTermHH.TabIndex = 20
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(25, 113)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 13)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "3. Chi tiền tạm ứng"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(25, 67)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "2. Chi tiền lương"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(25, 23)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 13)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "1. Chi hoa hồng"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.PanelGrid)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(896, 542)
        '
        'PanelGrid
        '
        Me.PanelGrid.BackColor = System.Drawing.Color.Transparent
        Me.PanelGrid.Controls.Add(Me.Grid1)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(314, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Padding = New System.Windows.Forms.Padding(5, 14, 5, 5)
        Me.PanelGrid.Size = New System.Drawing.Size(582, 542)
        Me.PanelGrid.TabIndex = 11
        Me.PanelGrid.Visible = False
        '
        'Grid1
        '
        Appearance120.BackColor = System.Drawing.Color.White
        Me.Grid1.DisplayLayout.Appearance = Appearance120
        Me.Grid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand20.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand20.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand20.Override.RowAppearance = Appearance1
        Me.Grid1.DisplayLayout.BandsSerializer.Add(UltraGridBand20)
        Me.Grid1.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid1.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid1.DisplayLayout.InterBandSpacing = 10
        Me.Grid1.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance121.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid1.DisplayLayout.Override.ActiveCellAppearance = Appearance121
        Appearance122.BackColor = System.Drawing.Color.RoyalBlue
        Appearance122.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance122.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance122.FontData.BoldAsString = "True"
        Appearance122.ForeColor = System.Drawing.Color.White
        Me.Grid1.DisplayLayout.Override.ActiveRowAppearance = Appearance122
        Me.Grid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance123.BackColor = System.Drawing.Color.Transparent
        Me.Grid1.DisplayLayout.Override.CardAreaAppearance = Appearance123
        Me.Grid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid1.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid1.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid1.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.Grid1.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid1.DisplayLayout.Override.FilterRowAppearance = Appearance124
        Me.Grid1.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance125.BackColor = System.Drawing.Color.AliceBlue
        Appearance125.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance125.FontData.BoldAsString = "True"
        Appearance125.TextHAlignAsString = "Left"
        Appearance125.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid1.DisplayLayout.Override.HeaderAppearance = Appearance125
        Me.Grid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance2.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid1.DisplayLayout.Override.RowAlternateAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.AliceBlue
        Appearance3.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid1.DisplayLayout.Override.RowSelectorAppearance = Appearance3
        Me.Grid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid1.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid1.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance126.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance126.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance126.ForeColor = System.Drawing.Color.Black
        Me.Grid1.DisplayLayout.Override.SelectedRowAppearance = Appearance126
        Me.Grid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid1.Location = New System.Drawing.Point(5, 14)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(572, 523)
        Me.Grid1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.UltraGroupBox8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(314, 542)
        Me.Panel4.TabIndex = 10
        '
        'UltraGroupBox8
        '
        Appearance127.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.UltraGroupBox8.Appearance = Appearance127
        Me.UltraGroupBox8.Controls.Add(Me.TabModule)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox8.Controls.Add(Me.cboModule)
        Me.UltraGroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox8.Location = New System.Drawing.Point(5, 5)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(304, 532)
        Me.UltraGroupBox8.TabIndex = 5
        Me.UltraGroupBox8.Text = "Tùy chọn màn hình mặc định"
        '
        'TabModule
        '
        Appearance128.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabModule.Appearance = Appearance128
        Me.TabModule.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl5)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl7)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl8)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl9)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl10)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl11)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl12)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl13)
        Me.TabModule.Controls.Add(Me.UltraTabPageControl14)
        Me.TabModule.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabModule.Location = New System.Drawing.Point(3, 214)
        Me.TabModule.Name = "TabModule"
        Me.TabModule.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabModule.Size = New System.Drawing.Size(298, 315)
        Me.TabModule.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabModule.TabIndex = 2
        UltraTab20.Key = "Home"
        UltraTab20.TabPage = Me.UltraTabPageControl5
        UltraTab20.Text = "Trang chủ"
        UltraTab21.Key = "DM"
        UltraTab21.TabPage = Me.UltraTabPageControl7
        UltraTab21.Text = "Danh mục"
        UltraTab21.Visible = False
        UltraTab22.Key = "KH"
        UltraTab22.TabPage = Me.UltraTabPageControl8
        UltraTab22.Text = "Kho hàng"
        UltraTab22.Visible = False
        UltraTab23.Key = "MH"
        UltraTab23.TabPage = Me.UltraTabPageControl9
        UltraTab23.Text = "Mua hàng"
        UltraTab23.Visible = False
        UltraTab24.Key = "BH"
        UltraTab24.TabPage = Me.UltraTabPageControl10
        UltraTab24.Text = "Bán hàng"
        UltraTab24.Visible = False
        UltraTab25.Key = "NV"
        UltraTab25.TabPage = Me.UltraTabPageControl11
        UltraTab25.Text = "Nhân viên"
        UltraTab25.Visible = False
        UltraTab26.Key = "TT"
        UltraTab26.TabPage = Me.UltraTabPageControl12
        UltraTab26.Text = "Tiền tệ"
        UltraTab26.Visible = False
        UltraTab27.Key = "BC"
        UltraTab27.TabPage = Me.UltraTabPageControl13
        UltraTab27.Text = "Báo cáo"
        UltraTab27.Visible = False
        UltraTab28.Key = "HT"
        UltraTab28.TabPage = Me.UltraTabPageControl14
        UltraTab28.Text = "Hệ thống"
        UltraTab28.Visible = False
        Me.TabModule.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab20, UltraTab21, UltraTab22, UltraTab23, UltraTab24, UltraTab25, UltraTab26, UltraTab27, UltraTab28})
        Me.TabModule.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(296, 294)
        '
        'UltraLabel3
        '
        Appearance131.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance131
        Me.UltraLabel3.Location = New System.Drawing.Point(15, 20)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(196, 23)
        Me.UltraLabel3.TabIndex = 13
        Me.UltraLabel3.Text = "Chọn module để tùy chỉnh mặc định"
        '
        'cboModule
        '
        Me.cboModule.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem9.DataValue = "ValueListItem0"
        ValueListItem9.DisplayText = "Trang chủ"
        ValueListItem10.DataValue = "ValueListItem1"
        ValueListItem10.DisplayText = "Danh mục"
        ValueListItem11.DataValue = "ValueListItem2"
        ValueListItem11.DisplayText = "Kho hàng"
        ValueListItem12.DataValue = "ValueListItem3"
        ValueListItem12.DisplayText = "Mua hàng"
        ValueListItem13.DataValue = "ValueListItem4"
        ValueListItem13.DisplayText = "Bán hàng"
        ValueListItem14.DataValue = "ValueListItem5"
        ValueListItem14.DisplayText = "Nhân viên"
        ValueListItem15.DataValue = "ValueListItem6"
        ValueListItem15.DisplayText = "Tiền tệ"
        ValueListItem16.DataValue = "ValueListItem7"
        ValueListItem16.DisplayText = "Báo cáo"
        ValueListItem17.DataValue = "ValueListItem8"
        ValueListItem17.DisplayText = "Hệ thống"
        Me.cboModule.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17})
        Me.cboModule.Location = New System.Drawing.Point(37, 45)
        Me.cboModule.Name = "cboModule"
        Me.cboModule.Size = New System.Drawing.Size(230, 22)
        Me.cboModule.SyncWithCurrencyManager = False
        Me.cboModule.TabIndex = 12
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.GroupBarcode)
        Me.UltraTabPageControl15.Controls.Add(Me.groupDDiscount)
        Me.UltraTabPageControl15.Controls.Add(Me.UltraGroupBox10)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(896, 542)
        '
        'GroupBarcode
        '
        Appearance129.BackColor = System.Drawing.Color.Transparent
        Appearance129.BorderColor = System.Drawing.Color.Transparent
        Me.GroupBarcode.Appearance = Appearance129
        Me.GroupBarcode.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance130.BorderColor = System.Drawing.Color.Blue
        Me.GroupBarcode.ContentAreaAppearance = Appearance130
        Me.GroupBarcode.Controls.Add(Me.btnNoChoose)
        Me.GroupBarcode.Controls.Add(Me.btnChoose)
        Me.GroupBarcode.Controls.Add(Me.GridPrintBar)
        Me.GroupBarcode.Controls.Add(Me.lblTitle)
        Me.GroupBarcode.Controls.Add(Me.GridColBar)
        Me.GroupBarcode.Location = New System.Drawing.Point(3, 218)
        Me.GroupBarcode.Name = "GroupBarcode"
        Me.GroupBarcode.Size = New System.Drawing.Size(627, 233)
        Me.GroupBarcode.TabIndex = 1
        Me.GroupBarcode.Text = "Cấu hình in mã vạch (Barcode)"
        Me.GroupBarcode.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        '
        'btnNoChoose
        '
        Appearance225.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance225.BackColor2 = System.Drawing.Color.White
        Appearance225.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance225.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance225.FontData.BoldAsString = "True"
        Appearance225.ForeColor = System.Drawing.Color.Black
        Appearance225.Image = CType(resources.GetObject("Appearance225.Image"), Object)
        Appearance225.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance225.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnNoChoose.Appearance = Appearance225
        Me.btnNoChoose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnNoChoose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance226.BackColor = System.Drawing.Color.Yellow
        Appearance226.BackColor2 = System.Drawing.Color.White
        Appearance226.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Me.btnNoChoose.HotTrackAppearance = Appearance226
        Me.btnNoChoose.Location = New System.Drawing.Point(295, 142)
        Me.btnNoChoose.Name = "btnNoChoose"
        Appearance227.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance227.BackColor2 = System.Drawing.Color.White
        Appearance227.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnNoChoose.PressedAppearance = Appearance227
        Me.btnNoChoose.Size = New System.Drawing.Size(32, 42)
        Me.btnNoChoose.TabIndex = 29
        Me.btnNoChoose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNoChoose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    End Sub

#End Region

End Class
