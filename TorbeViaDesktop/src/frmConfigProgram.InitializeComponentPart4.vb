Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigProgram))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTTList.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(255, 128, 0)
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTTList.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.cboTTList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboTTList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Me.cboTTList.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboTTList.DisplayLayout.Override.CellAppearance = Appearance13
        Me.cboTTList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboTTList.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTTList.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance14.TextHAlignAsString = "Left"
        Me.cboTTList.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.cboTTList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboTTList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.cboTTList.DisplayLayout.Override.RowAppearance = Appearance15
        Me.cboTTList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboTTList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.cboTTList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboTTList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboTTList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboTTList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboTTList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboTTList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTTList.Location = New System.Drawing.Point(42, 87)
        Me.cboTTList.Name = "cboTTList"
        Me.cboTTList.Size = New System.Drawing.Size(218, 23)
        Me.cboTTList.TabIndex = 17
        '
        'radTTList
        '
        Me.radTTList.AutoSize = True
        Me.radTTList.BackColor = System.Drawing.Color.Transparent
        Me.radTTList.Location = New System.Drawing.Point(12, 65)
        Me.radTTList.Name = "radTTList"
        Me.radTTList.Size = New System.Drawing.Size(114, 17)
        Me.radTTList.TabIndex = 16
        Me.radTTList.Text = "Hiển thị Danh sách"
        Me.radTTList.UseVisualStyleBackColor = False
        '
        'radTTURL
        '
        Me.radTTURL.AutoSize = True
        Me.radTTURL.BackColor = System.Drawing.Color.Transparent
        Me.radTTURL.Location = New System.Drawing.Point(12, 15)
        Me.radTTURL.Name = "radTTURL"
        Me.radTTURL.Size = New System.Drawing.Size(138, 17)
        Me.radTTURL.TabIndex = 15
        Me.radTTURL.Text = "Hiển thị Địa chỉ Website"
        Me.radTTURL.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.radBCBackground)
        Me.UltraTabPageControl13.Controls.Add(Me.picBC)
        Me.UltraTabPageControl13.Controls.Add(Me.txtBCURL)
        Me.UltraTabPageControl13.Controls.Add(Me.cboBCList)
        Me.UltraTabPageControl13.Controls.Add(Me.radBCList)
        Me.UltraTabPageControl13.Controls.Add(Me.radBCURL)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(296, 294)
        '
        'radBCBackground
        '
        Me.radBCBackground.AutoSize = True
        Me.radBCBackground.BackColor = System.Drawing.Color.Transparent
        Me.radBCBackground.Checked = True
        Me.radBCBackground.Location = New System.Drawing.Point(12, 117)
        Me.radBCBackground.Name = "radBCBackground"
        Me.radBCBackground.Size = New System.Drawing.Size(106, 17)
        Me.radBCBackground.TabIndex = 20
        Me.radBCBackground.TabStop = True
        Me.radBCBackground.Text = "Hiển thị Hình nền"
        Me.radBCBackground.UseVisualStyleBackColor = False
        '
        'picBC
        '
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance27.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Me.picBC.Appearance = Appearance27
        Me.picBC.BorderShadowColor = System.Drawing.Color.Empty
        Me.picBC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picBC.ContextMenuStrip = Me.ContextMenuStrip7
        Me.picBC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBC.Location = New System.Drawing.Point(42, 140)
        Me.picBC.Name = "picBC"
        Me.picBC.Size = New System.Drawing.Size(218, 135)
        Me.picBC.TabIndex = 19
        '
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select7, Me.T_Del7})
        Me.ContextMenuStrip7.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(131, 48)
        '
        'T_Select7
        '
        Me.T_Select7.ForeColor = System.Drawing.Color.Navy
        Me.T_Select7.Image = CType(resources.GetObject("T_Select7.Image"), System.Drawing.Image)
        Me.T_Select7.Name = "T_Select7"
        Me.T_Select7.Size = New System.Drawing.Size(130, 22)
        Me.T_Select7.Text = "Chọn hình"
        '
        'T_Del7
        '
        Me.T_Del7.ForeColor = System.Drawing.Color.Navy
        Me.T_Del7.Image = CType(resources.GetObject("T_Del7.Image"), System.Drawing.Image)
        Me.T_Del7.Name = "T_Del7"
        Me.T_Del7.Size = New System.Drawing.Size(130, 22)
        Me.T_Del7.Text = "Xóa"
        '
        'txtBCURL
        '
        Appearance20.ForeColor = System.Drawing.Color.Blue
        Me.txtBCURL.Appearance = Appearance20
        Me.txtBCURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBCURL.Location = New System.Drawing.Point(42, 38)
        Me.txtBCURL.Name = "txtBCURL"
        Me.txtBCURL.Size = New System.Drawing.Size(218, 22)
        Me.txtBCURL.TabIndex = 18
        Me.txtBCURL.Text = "Http://"
        '
        'cboBCList
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.cboBCList.Appearance = Appearance21
        Me.cboBCList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBCList.DisplayLayout.Appearance = Appearance25
        Me.cboBCList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand7.ColHeadersVisible = False
        Me.cboBCList.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboBCList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBCList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance117.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance117.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance117.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBCList.DisplayLayout.GroupByBox.Appearance = Appearance117
        Appearance114.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBCList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance114
        Me.cboBCList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance115.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance115.BackColor2 = System.Drawing.SystemColors.Control
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance115.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBCList.DisplayLayout.GroupByBox.PromptAppearance = Appearance115
        Me.cboBCList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBCList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance118.BackColor = System.Drawing.SystemColors.Window
        Appearance118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBCList.DisplayLayout.Override.ActiveCellAppearance = Appearance118
        Appearance40.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(255, 128, 0)
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBCList.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.cboBCList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBCList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance119.BackColor = System.Drawing.SystemColors.Window
        Me.cboBCList.DisplayLayout.Override.CardAreaAppearance = Appearance119
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Appearance120.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBCList.DisplayLayout.Override.CellAppearance = Appearance120
        Me.cboBCList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBCList.DisplayLayout.Override.CellPadding = 0
        Appearance116.BackColor = System.Drawing.SystemColors.Control
        Appearance116.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance116.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance116.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBCList.DisplayLayout.Override.GroupByRowAppearance = Appearance116
        Appearance121.TextHAlignAsString = "Left"
        Me.cboBCList.DisplayLayout.Override.HeaderAppearance = Appearance121
        Me.cboBCList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBCList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance122.BackColor = System.Drawing.SystemColors.Window
        Appearance122.BorderColor = System.Drawing.Color.Silver
        Me.cboBCList.DisplayLayout.Override.RowAppearance = Appearance122
        Me.cboBCList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance123.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBCList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance123
        Me.cboBCList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBCList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBCList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBCList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboBCList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboBCList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBCList.Location = New System.Drawing.Point(42, 88)
        Me.cboBCList.Name = "cboBCList"
        Me.cboBCList.Size = New System.Drawing.Size(218, 23)
        Me.cboBCList.TabIndex = 17
        '
        'radBCList
        '
        Me.radBCList.AutoSize = True
        Me.radBCList.BackColor = System.Drawing.Color.Transparent
        Me.radBCList.Location = New System.Drawing.Point(12, 66)
        Me.radBCList.Name = "radBCList"
        Me.radBCList.Size = New System.Drawing.Size(114, 17)
        Me.radBCList.TabIndex = 16
        Me.radBCList.Text = "Hiển thị Danh sách"
        Me.radBCList.UseVisualStyleBackColor = False
        '
        'radBCURL
        '
        Me.radBCURL.AutoSize = True
        Me.radBCURL.BackColor = System.Drawing.Color.Transparent
        Me.radBCURL.Location = New System.Drawing.Point(12, 16)
        Me.radBCURL.Name = "radBCURL"
        Me.radBCURL.Size = New System.Drawing.Size(138, 17)
        Me.radBCURL.TabIndex = 15
        Me.radBCURL.Text = "Hiển thị Địa chỉ Website"
        Me.radBCURL.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.radHTBackground)
        Me.UltraTabPageControl14.Controls.Add(Me.picHT)
        Me.UltraTabPageControl14.Controls.Add(Me.txtHTURL)
        Me.UltraTabPageControl14.Controls.Add(Me.cboHTList)
        Me.UltraTabPageControl14.Controls.Add(Me.radHTList)
        Me.UltraTabPageControl14.Controls.Add(Me.radHTURL)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(296, 294)
        '
        'radHTBackground
        '
        Me.radHTBackground.AutoSize = True
        Me.radHTBackground.BackColor = System.Drawing.Color.Transparent
        Me.radHTBackground.Checked = True
        Me.radHTBackground.Location = New System.Drawing.Point(12, 117)
        Me.radHTBackground.Name = "radHTBackground"
        Me.radHTBackground.Size = New System.Drawing.Size(106, 17)
        Me.radHTBackground.TabIndex = 20
        Me.radHTBackground.TabStop = True
        Me.radHTBackground.Text = "Hiển thị Hình nền"
        Me.radHTBackground.UseVisualStyleBackColor = False
        '
        'picHT
        '
        Appearance20a.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance20a.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Me.picHT.Appearance = Appearance20a
        Me.picHT.BorderShadowColor = System.Drawing.Color.Empty
        Me.picHT.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picHT.ContextMenuStrip = Me.ContextMenuStrip8
        Me.picHT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHT.Location = New System.Drawing.Point(42, 140)
        Me.picHT.Name = "picHT"
        Me.picHT.Size = New System.Drawing.Size(218, 125)
        Me.picHT.TabIndex = 19
        '
        'ContextMenuStrip8
        '
        Me.ContextMenuStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select8, Me.T_Del8})
        Me.ContextMenuStrip8.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip8.Size = New System.Drawing.Size(131, 48)
        '
        'T_Select8
        '
        Me.T_Select8.ForeColor = System.Drawing.Color.Navy
        Me.T_Select8.Image = CType(resources.GetObject("T_Select8.Image"), System.Drawing.Image)
        Me.T_Select8.Name = "T_Select8"
        Me.T_Select8.Size = New System.Drawing.Size(130, 22)
        Me.T_Select8.Text = "Chọn hình"
        '
        'T_Del8
        '
        Me.T_Del8.ForeColor = System.Drawing.Color.Navy
        Me.T_Del8.Image = CType(resources.GetObject("T_Del8.Image"), System.Drawing.Image)
        Me.T_Del8.Name = "T_Del8"
        Me.T_Del8.Size = New System.Drawing.Size(130, 22)
        Me.T_Del8.Text = "Xóa"
        '
        'txtHTURL
        '
        Appearance21a.ForeColor = System.Drawing.Color.Blue
        Me.txtHTURL.Appearance = Appearance21a
        Me.txtHTURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHTURL.Location = New System.Drawing.Point(42, 38)
        Me.txtHTURL.Name = "txtHTURL"
        Me.txtHTURL.Size = New System.Drawing.Size(218, 22)
        Me.txtHTURL.TabIndex = 18
        Me.txtHTURL.Text = "Http://"
        '
        'cboHTList
        '
        Appearance22a.BackColor = System.Drawing.Color.Transparent
        Me.cboHTList.Appearance = Appearance22a
        Me.cboHTList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboHTList.DisplayLayout.Appearance = Appearance36
        Me.cboHTList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.cboHTList.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboHTList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboHTList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.cboHTList.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboHTList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        Me.cboHTList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboHTList.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.cboHTList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboHTList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboHTList.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(255, 128, 0)
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboHTList.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cboHTList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboHTList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cboHTList.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboHTList.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cboHTList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboHTList.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cboHTList.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cboHTList.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cboHTList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboHTList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cboHTList.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cboHTList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27a.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboHTList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27a
        Me.cboHTList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboHTList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboHTList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboHTList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboHTList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboHTList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHTList.Location = New System.Drawing.Point(42, 88)
        Me.cboHTList.Name = "cboHTList"
        Me.cboHTList.Size = New System.Drawing.Size(218, 23)
        Me.cboHTList.TabIndex = 17
        '
        'radHTList
        '
        Me.radHTList.AutoSize = True
        Me.radHTList.BackColor = System.Drawing.Color.Transparent
        Me.radHTList.Location = New System.Drawing.Point(12, 66)
        Me.radHTList.Name = "radHTList"
        Me.radHTList.Size = New System.Drawing.Size(114, 17)
        Me.radHTList.TabIndex = 16
        Me.radHTList.Text = "Hiển thị Danh sách"
        Me.radHTList.UseVisualStyleBackColor = False
        '
        'radHTURL
        '
        Me.radHTURL.AutoSize = True
        Me.radHTURL.BackColor = System.Drawing.Color.Transparent
        Me.radHTURL.Location = New System.Drawing.Point(12, 16)
        Me.radHTURL.Name = "radHTURL"
        Me.radHTURL.Size = New System.Drawing.Size(138, 17)
        Me.radHTURL.TabIndex = 15
        Me.radHTURL.Text = "Hiển thị Địa chỉ Website"
        Me.radHTURL.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GroupConnectDBSale)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(896, 542)
        '
        'GroupConnectDBSale
        '
        Me.GroupConnectDBSale.Controls.Add(Me.Button1)
        Me.GroupConnectDBSale.Controls.Add(Me.dbloginbk)
        Me.GroupConnectDBSale.Controls.Add(Me.Label72)
        Me.GroupConnectDBSale.Controls.Add(Me.ploginbk)
        Me.GroupConnectDBSale.Controls.Add(Me.Label73)
        Me.GroupConnectDBSale.Controls.Add(Me.uloginbk)
        Me.GroupConnectDBSale.Controls.Add(Me.Label74)
        Me.GroupConnectDBSale.Controls.Add(Me.ipsrvkb)
        Me.GroupConnectDBSale.Controls.Add(Me.Label75)
        Me.GroupConnectDBSale.Location = New System.Drawing.Point(642, 26)
        Me.GroupConnectDBSale.Name = "GroupConnectDBSale"
        Me.GroupConnectDBSale.Size = New System.Drawing.Size(244, 208)
        Me.GroupConnectDBSale.TabIndex = 14
        Me.GroupConnectDBSale.TabStop = False
        Me.GroupConnectDBSale.Text = "Kết nối dữ bán hàng"
        Me.GroupConnectDBSale.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(58, 172)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(173, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Kiểm tra kết nối"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dbloginbk
        '
        Me.dbloginbk.Location = New System.Drawing.Point(58, 133)
        Me.dbloginbk.MaxLength = 50
        Me.dbloginbk.Name = "dbloginbk"
        Me.dbloginbk.Size = New System.Drawing.Size(173, 21)
        Me.dbloginbk.TabIndex = 7
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(6, 138)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(20, 13)
        Me.Label72.TabIndex = 6
        Me.Label72.Text = "DB"
        '
        'ploginbk
        '
        Me.ploginbk.Location = New System.Drawing.Point(58, 101)
        Me.ploginbk.MaxLength = 50
        Me.ploginbk.Name = "ploginbk"
        Me.ploginbk.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ploginbk.Size = New System.Drawing.Size(173, 21)
        Me.ploginbk.TabIndex = 5
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(6, 105)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(30, 13)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "PWD"
        '
        'uloginbk
        '
        Me.uloginbk.Location = New System.Drawing.Point(58, 68)
        Me.uloginbk.MaxLength = 50
        Me.uloginbk.Name = "uloginbk"
        Me.uloginbk.Size = New System.Drawing.Size(173, 21)
        Me.uloginbk.TabIndex = 3
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 73)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(25, 13)
        Me.Label74.TabIndex = 2
        Me.Label74.Text = "UID"
        '
        'ipsrvkb
        '
        Me.ipsrvkb.Location = New System.Drawing.Point(58, 32)
        Me.ipsrvkb.MaxLength = 50
        Me.ipsrvkb.Name = "ipsrvkb"
        Me.ipsrvkb.Size = New System.Drawing.Size(173, 21)
        Me.ipsrvkb.TabIndex = 1
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(6, 37)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(26, 13)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "SRV"
        '
        'UltraGroupBox3
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance30
        Me.UltraGroupBox3.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance31.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance31
        Me.UltraGroupBox3.Controls.Add(Me.LinkLogo)
        Me.UltraGroupBox3.Controls.Add(Me.LinkEmail)
        Me.UltraGroupBox3.Controls.Add(Me.LinkWeb)
        Me.UltraGroupBox3.Controls.Add(Me.txtInitial)
        Me.UltraGroupBox3.Controls.Add(Me.Label14)
        Me.UltraGroupBox3.Controls.Add(Me.txtWebsite)
        Me.UltraGroupBox3.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox3.Controls.Add(Me.txtFax)
        Me.UltraGroupBox3.Controls.Add(Me.Label12)
        Me.UltraGroupBox3.Controls.Add(Me.txtPhone2)
        Me.UltraGroupBox3.Controls.Add(Me.txtPhone1)
        Me.UltraGroupBox3.Controls.Add(Me.Label10)
        Me.UltraGroupBox3.Controls.Add(Me.Label11)
        Me.UltraGroupBox3.Controls.Add(Me.txtAddress)
        Me.UltraGroupBox3.Controls.Add(Me.pic1)
        Me.UltraGroupBox3.Controls.Add(Me.txtID)
        Me.UltraGroupBox3.Controls.Add(Me.txtAccount)
        Me.UltraGroupBox3.Controls.Add(Me.txtTaxNo)
        Me.UltraGroupBox3.Controls.Add(Me.Label9)
        Me.UltraGroupBox3.Controls.Add(Me.Label8)
        Me.UltraGroupBox3.Controls.Add(Me.txtCompany)
        Me.UltraGroupBox3.Controls.Add(Me.Label7)
        Me.UltraGroupBox3.Controls.Add(Me.Label6)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox3.HeaderPosition = CType(3, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(10, 8)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(613, 265)
        Me.UltraGroupBox3.TabIndex = 0
        Me.UltraGroupBox3.Text = "Thông tin công ty"
        '
        'LinkLogo
        '
        Me.LinkLogo.AutoSize = True
        Me.LinkLogo.BackColor = System.Drawing.Color.Transparent
        Me.LinkLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLogo.Location = New System.Drawing.Point(507, 187)
        Me.LinkLogo.Name = "LinkLogo"
        Me.LinkLogo.Size = New System.Drawing.Size(69, 13)
        Me.LinkLogo.TabIndex = 8
        Me.LinkLogo.TabStop = True
        Me.LinkLogo.Text = "Logo công ty"
        Me.LinkLogo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkEmail
        '
        Me.LinkEmail.AutoSize = True
        Me.LinkEmail.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmail.Location = New System.Drawing.Point(237, 213)
        Me.LinkEmail.Name = "LinkEmail"
        Me.LinkEmail.Size = New System.Drawing.Size(31, 13)
        Me.LinkEmail.TabIndex = 19
        Me.LinkEmail.TabStop = True
        Me.LinkEmail.Text = "Email"
        Me.LinkEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkWeb
        '
        Me.LinkWeb.AutoSize = True
        Me.LinkWeb.BackColor = System.Drawing.Color.Transparent
        Me.LinkWeb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkWeb.Location = New System.Drawing.Point(11, 236)
        Me.LinkWeb.Name = "LinkWeb"
        Me.LinkWeb.Size = New System.Drawing.Size(46, 13)
        Me.LinkWeb.TabIndex = 20
        Me.LinkWeb.TabStop = True
        Me.LinkWeb.Text = "Website"
        Me.LinkWeb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInitial
        '
        Me.txtInitial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInitial.Location = New System.Drawing.Point(83, 61)
        Me.txtInitial.MaxLength = 50
        Me.txtInitial.Name = "txtInitial"
        Me.txtInitial.Size = New System.Drawing.Size(394, 22)
        Me.txtInitial.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Tên viết tắt"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebsite
        '
        Me.txtWebsite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(83, 237)
        Me.txtWebsite.MaxLength = 100
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(522, 22)
        Me.txtWebsite.TabIndex = 11
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(301, 212)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(304, 22)
        Me.txtEmail.TabIndex = 10
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(83, 212)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(152, 22)
        Me.txtFax.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 213)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Fax"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone2
        '
        Me.txtPhone2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone2.Location = New System.Drawing.Point(301, 187)
        Me.txtPhone2.MaxLength = 50
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.Size = New System.Drawing.Size(176, 22)
        Me.txtPhone2.TabIndex = 7
        '
        'txtPhone1
        '
        Me.txtPhone1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone1.Location = New System.Drawing.Point(83, 187)
        Me.txtPhone1.MaxLength = 50
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(152, 22)
        Me.txtPhone1.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(235, 189)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Điện thoại 2"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 189)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Điện thoại 1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(83, 86)
        Me.txtAddress.MaxLength = 1024
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(394, 48)
        Me.txtAddress.TabIndex = 3
        '
        'pic1
        '
        Appearance32.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance32.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Me.pic1.Appearance = Appearance32
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.pic1.ContextMenuStrip = Me.ctMenuPic1
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic1.Location = New System.Drawing.Point(483, 61)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(122, 123)
        Me.pic1.TabIndex = 2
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
        Me.T_AddPic1.Image = CType(resources.GetObject("T_AddPic1.Image"), System.Drawing.Image)
        Me.T_AddPic1.Name = "T_AddPic1"
        Me.T_AddPic1.Size = New System.Drawing.Size(130, 22)
        Me.T_AddPic1.Text = "Chọn hình"
        '
        'T_DeletePic1
        '
        Me.T_DeletePic1.ForeColor = System.Drawing.Color.Navy
        Me.T_DeletePic1.Image = CType(resources.GetObject("T_DeletePic1.Image"), System.Drawing.Image)
        Me.T_DeletePic1.Name = "T_DeletePic1"
        Me.T_DeletePic1.Size = New System.Drawing.Size(130, 22)
        Me.T_DeletePic1.Text = "Xóa"
        '
        'txtID
        '
        Me.txtID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.Location = New System.Drawing.Point(280, 137)
        Me.txtID.Name = "txtID"
    End Sub

#End Region

End Class
