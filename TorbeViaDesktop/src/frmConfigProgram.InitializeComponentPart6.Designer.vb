Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance18.BackColor = System.Drawing.Color.AliceBlue
        Appearance18.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance18
        Me.Grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 20
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.Location = New System.Drawing.Point(1, 17)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(884, 397)
        Me.Grid.TabIndex = 46
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnTestEm)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(896, 117)
        Me.Panel1.TabIndex = 1
        '
        'btnTestEm
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.btnTestEm.Appearance = Appearance17
        Me.btnTestEm.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.btnTestEm.Controls.Add(Me.UltraTabPageControl16)
        Me.btnTestEm.Controls.Add(Me.UltraTabPageControl17)
        Me.btnTestEm.Controls.Add(Me.UltraTabPageControl18)
        Me.btnTestEm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTestEm.Location = New System.Drawing.Point(0, 0)
        Me.btnTestEm.Name = "btnTestEm"
        Me.btnTestEm.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.btnTestEm.Size = New System.Drawing.Size(896, 117)
        Me.btnTestEm.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.btnTestEm.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl16
        UltraTab1.Text = "Hàng hóa"
        UltraTab2.TabPage = Me.UltraTabPageControl17
        UltraTab2.Text = "KH-NCC"
        UltraTab3.TabPage = Me.UltraTabPageControl18
        UltraTab3.Text = "Nhân viên"
        Me.btnTestEm.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.btnTestEm.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(892, 94)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(896, 542)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.cboUpType)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.txtcantruno)
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.txtQuidoidiem)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.ChCandientu)
        Me.Panel2.Controls.Add(Me.groupcandientu)
        Me.Panel2.Controls.Add(Me.UltraGroupBox12)
        Me.Panel2.Controls.Add(Me.UltraGroupBox11)
        Me.Panel2.Controls.Add(Me.Group_Order)
        Me.Panel2.Controls.Add(Me.UltraGroupBox7)
        Me.Panel2.Controls.Add(Me.UltraGroupBox6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(896, 542)
        Me.Panel2.TabIndex = 19
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.cboEmpWebDefault)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.cboObjGroupDefault)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 341)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 44)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mặc định khách hàng từ mobi"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(354, 19)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(55, 13)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "Nhân viên"
        '
        'cboEmpWebDefault
        '
        Me.cboEmpWebDefault.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmpWebDefault.DisplayLayout.Appearance = Appearance9
        Me.cboEmpWebDefault.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.cboEmpWebDefault.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboEmpWebDefault.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmpWebDefault.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpWebDefault.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpWebDefault.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1
        Me.cboEmpWebDefault.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpWebDefault.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.cboEmpWebDefault.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmpWebDefault.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpWebDefault.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance4.BackColor = System.Drawing.SystemColors.Highlight
        Appearance4.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEmpWebDefault.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.cboEmpWebDefault.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmpWebDefault.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmpWebDefault.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmpWebDefault.DisplayLayout.Override.CellAppearance = Appearance11
        Me.cboEmpWebDefault.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmpWebDefault.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpWebDefault.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance10.TextHAlignAsString = "Left"
        Me.cboEmpWebDefault.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cboEmpWebDefault.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmpWebDefault.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.cboEmpWebDefault.DisplayLayout.Override.RowAppearance = Appearance12
        Me.cboEmpWebDefault.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmpWebDefault.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.cboEmpWebDefault.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmpWebDefault.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmpWebDefault.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmpWebDefault.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmpWebDefault.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpWebDefault.Location = New System.Drawing.Point(434, 14)
        Me.cboEmpWebDefault.Name = "cboEmpWebDefault"
        Me.cboEmpWebDefault.Size = New System.Drawing.Size(221, 23)
        Me.cboEmpWebDefault.TabIndex = 23
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(27, 20)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(65, 13)
        Me.Label69.TabIndex = 22
        Me.Label69.Text = "Nhóm khách"
        '
        'cboObjGroupDefault
        '
        Me.cboObjGroupDefault.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjGroupDefault.DisplayLayout.Appearance = Appearance15
        Me.cboObjGroupDefault.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        Me.cboObjGroupDefault.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboObjGroupDefault.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjGroupDefault.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjGroupDefault.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjGroupDefault.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.cboObjGroupDefault.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjGroupDefault.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.cboObjGroupDefault.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjGroupDefault.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjGroupDefault.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObjGroupDefault.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.cboObjGroupDefault.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjGroupDefault.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjGroupDefault.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Appearance26.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjGroupDefault.DisplayLayout.Override.CellAppearance = Appearance26
        Me.cboObjGroupDefault.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObjGroupDefault.DisplayLayout.Override.CellPadding = 0
        Appearance27.BackColor = System.Drawing.SystemColors.Control
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjGroupDefault.DisplayLayout.Override.GroupByRowAppearance = Appearance27
        Appearance28.TextHAlignAsString = "Left"
        Me.cboObjGroupDefault.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.cboObjGroupDefault.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObjGroupDefault.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboObjGroupDefault.DisplayLayout.Override.RowAppearance = Appearance6
        Me.cboObjGroupDefault.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjGroupDefault.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Me.cboObjGroupDefault.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjGroupDefault.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjGroupDefault.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjGroupDefault.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObjGroupDefault.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjGroupDefault.Location = New System.Drawing.Point(108, 15)
        Me.cboObjGroupDefault.Name = "cboObjGroupDefault"
        Me.cboObjGroupDefault.Size = New System.Drawing.Size(221, 23)
        Me.cboObjGroupDefault.TabIndex = 21
        '
        'cboUpType
        '
        Me.cboUpType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUpType.FormattingEnabled = True
        Me.cboUpType.Items.AddRange(New Object() {"Không tự động", "Tự động nâng cấp", "Nâng cấp lên"})
        Me.cboUpType.Location = New System.Drawing.Point(621, 208)
        Me.cboUpType.Name = "cboUpType"
        Me.cboUpType.Size = New System.Drawing.Size(163, 21)
        Me.cboUpType.TabIndex = 32
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(545, 212)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(71, 13)
        Me.Label60.TabIndex = 31
        Me.Label60.Text = "Nâng cấp thẻ"
        '
        'txtcantruno
        '
        Me.txtcantruno.Location = New System.Drawing.Point(442, 230)
        Me.txtcantruno.Name = "txtcantruno"
        Me.txtcantruno.Size = New System.Drawing.Size(89, 21)
        Me.txtcantruno.TabIndex = 30
        Me.txtcantruno.Text = "0"
        Me.txtcantruno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(308, 231)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(122, 13)
        Me.Label59.TabIndex = 29
        Me.Label59.Text = "Điểm qui tiền cấn trừ nợ"
        '
        'txtQuidoidiem
        '
        Me.txtQuidoidiem.Location = New System.Drawing.Point(442, 207)
        Me.txtQuidoidiem.Name = "txtQuidoidiem"
        Me.txtQuidoidiem.Size = New System.Drawing.Size(89, 21)
        Me.txtQuidoidiem.TabIndex = 28
        Me.txtQuidoidiem.Text = "0"
        Me.txtQuidoidiem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(310, 209)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(84, 13)
        Me.Label58.TabIndex = 27
        Me.Label58.Text = "D.số qui ra điểm"
        '
        'ChCandientu
        '
        Me.ChCandientu.AutoSize = True
        Me.ChCandientu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChCandientu.Location = New System.Drawing.Point(310, 250)
        Me.ChCandientu.Name = "ChCandientu"
        Me.ChCandientu.Size = New System.Drawing.Size(82, 17)
        Me.ChCandientu.TabIndex = 21
        Me.ChCandientu.Text = "Cân điện tử"
        Me.ChCandientu.UseVisualStyleBackColor = True
        '
        'groupcandientu
        '
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Me.groupcandientu.Appearance = Appearance64
        Me.groupcandientu.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance67.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.groupcandientu.ContentAreaAppearance = Appearance67
        Me.groupcandientu.Controls.Add(Me.txtsokytumahang)
        Me.groupcandientu.Controls.Add(Me.Label55)
        Me.groupcandientu.Controls.Add(Me.txtquidoisoluong)
        Me.groupcandientu.Controls.Add(Me.Label54)
        Me.groupcandientu.Controls.Add(Me.txtkytusoluong)
        Me.groupcandientu.Controls.Add(Me.Label53)
        Me.groupcandientu.Controls.Add(Me.txtnhandien)
        Me.groupcandientu.Controls.Add(Me.Label52)
        Me.groupcandientu.Enabled = False
        Me.groupcandientu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupcandientu.Location = New System.Drawing.Point(307, 269)
        Me.groupcandientu.Name = "groupcandientu"
        Me.groupcandientu.Size = New System.Drawing.Size(501, 71)
        Me.groupcandientu.TabIndex = 26
        Me.groupcandientu.Text = "Cấu hình cân điện tử"
        '
        'txtsokytumahang
        '
        Me.txtsokytumahang.Location = New System.Drawing.Point(163, 45)
        Me.txtsokytumahang.Name = "txtsokytumahang"
        Me.txtsokytumahang.Size = New System.Drawing.Size(89, 21)
        Me.txtsokytumahang.TabIndex = 7
        Me.txtsokytumahang.Text = "0"
        Me.txtsokytumahang.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(27, 46)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(106, 13)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "Số ký tự mã hàng"
        '
        'txtquidoisoluong
        '
        Me.txtquidoisoluong.Location = New System.Drawing.Point(407, 45)
        Me.txtquidoisoluong.Name = "txtquidoisoluong"
        Me.txtquidoisoluong.Size = New System.Drawing.Size(89, 21)
        Me.txtquidoisoluong.TabIndex = 5
        Me.txtquidoisoluong.Text = "0"
        Me.txtquidoisoluong.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(272, 47)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(107, 13)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Qui đổi khối lượng"
        '
        'txtkytusoluong
        '
        Me.txtkytusoluong.Location = New System.Drawing.Point(407, 20)
        Me.txtkytusoluong.Name = "txtkytusoluong"
        Me.txtkytusoluong.Size = New System.Drawing.Size(89, 21)
        Me.txtkytusoluong.TabIndex = 3
        Me.txtkytusoluong.Text = "0"
        Me.txtkytusoluong.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(271, 22)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(116, 13)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "Số ký tự khối lượng"
        '
        'txtnhandien
        '
        Me.txtnhandien.Location = New System.Drawing.Point(163, 20)
        Me.txtnhandien.Name = "txtnhandien"
        Me.txtnhandien.Size = New System.Drawing.Size(89, 21)
        Me.txtnhandien.TabIndex = 1
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(28, 21)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(95, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Ký tự nhận diện"
        '
        'UltraGroupBox12
        '
        Appearance98.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox12.Appearance = Appearance98
        Me.UltraGroupBox12.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance99.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox12.ContentAreaAppearance = Appearance99
        Me.UltraGroupBox12.Controls.Add(Me.chkPrepayment)
        Me.UltraGroupBox12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox12.Location = New System.Drawing.Point(581, 137)
        Me.UltraGroupBox12.Name = "UltraGroupBox12"
        Me.UltraGroupBox12.Size = New System.Drawing.Size(227, 68)
        Me.UltraGroupBox12.TabIndex = 22
        Me.UltraGroupBox12.Text = "Qui định thứ tự thanh toán trước"
        '
        'chkPrepayment
        '
        Me.chkPrepayment.AutoSize = True
        Me.chkPrepayment.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrepayment.Location = New System.Drawing.Point(11, 28)
        Me.chkPrepayment.Name = "chkPrepayment"
        Me.chkPrepayment.Size = New System.Drawing.Size(178, 17)
        Me.chkPrepayment.TabIndex = 21
        Me.chkPrepayment.Text = "Trừ nợ cũ --> Thanh toán phiếu"
        Me.chkPrepayment.UseVisualStyleBackColor = True
        '
        'UltraGroupBox11
        '
        Appearance74.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox11.Appearance = Appearance74
        Me.UltraGroupBox11.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance24.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox11.ContentAreaAppearance = Appearance24
        Me.UltraGroupBox11.Controls.Add(Me.chkShowInstock)
        Me.UltraGroupBox11.Controls.Add(Me.cboShowForm)
        Me.UltraGroupBox11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox11.Location = New System.Drawing.Point(306, 135)
        Me.UltraGroupBox11.Name = "UltraGroupBox11"
        Me.UltraGroupBox11.Size = New System.Drawing.Size(269, 70)
        Me.UltraGroupBox11.TabIndex = 21
        Me.UltraGroupBox11.Text = "Hiển thị hàng hóa trên màn hình nghiệp vụ"
        '
        'chkShowInstock
        '
        Me.chkShowInstock.AutoSize = True
        Me.chkShowInstock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowInstock.Location = New System.Drawing.Point(11, 47)
        Me.chkShowInstock.Name = "chkShowInstock"
        Me.chkShowInstock.Size = New System.Drawing.Size(152, 17)
        Me.chkShowInstock.TabIndex = 22
        Me.chkShowInstock.Text = "Hiền thị số lượng hàng tồn"
        Me.chkShowInstock.UseVisualStyleBackColor = True
        '
        'cboShowForm
        '
        Me.cboShowForm.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Hiển thị theo nhóm hàng"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Không hiển thị theo nhóm hàng"
        Me.cboShowForm.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.cboShowForm.Location = New System.Drawing.Point(11, 20)
        Me.cboShowForm.Name = "cboShowForm"
        Me.cboShowForm.Size = New System.Drawing.Size(242, 22)
        Me.cboShowForm.SyncWithCurrencyManager = False
        Me.cboShowForm.TabIndex = 21
        '
        'Group_Order
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Me.Group_Order.Appearance = Appearance29
        Me.Group_Order.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance30.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.Group_Order.ContentAreaAppearance = Appearance30
        Me.Group_Order.Controls.Add(Me.ChPriceNear)
        Me.Group_Order.Controls.Add(Me.txtCongthuc)
        Me.Group_Order.Controls.Add(Me.txtSoCot)
        Me.Group_Order.Controls.Add(Me.ChOrderShowIncome)
        Me.Group_Order.Controls.Add(Me.chIsSumQty)
        Me.Group_Order.Controls.Add(Me.ChViewPriceNear)
        Me.Group_Order.Controls.Add(Me.chIsShowPOS)
        Me.Group_Order.Controls.Add(Me.lblCongthuc)
        Me.Group_Order.Controls.Add(Me.chkEmployLogin)
        Me.Group_Order.Controls.Add(Me.lblSoCot)
        Me.Group_Order.Controls.Add(Me.chPriceObGroup)
        Me.Group_Order.Controls.Add(Me.rdoOption)
        Me.Group_Order.Controls.Add(Me.rdoPriceLevel_Order)
        Me.Group_Order.Controls.Add(Me.chkApply_Level)
        Me.Group_Order.Controls.Add(Me.chk_Method)
        Me.Group_Order.Controls.Add(Me.chkPriceObject)
        Me.Group_Order.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Group_Order.Location = New System.Drawing.Point(7, 391)
        Me.Group_Order.Name = "Group_Order"
        Me.Group_Order.Size = New System.Drawing.Size(879, 141)
        Me.Group_Order.TabIndex = 19
        Me.Group_Order.Text = "Cấu hình phiếu xuất"
        '
        'ChPriceNear
        '
        Me.ChPriceNear.AutoSize = True
        Me.ChPriceNear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChPriceNear.Location = New System.Drawing.Point(656, 91)
        Me.ChPriceNear.Name = "ChPriceNear"
        Me.ChPriceNear.Size = New System.Drawing.Size(163, 17)
        Me.ChPriceNear.TabIndex = 26
        Me.ChPriceNear.Text = "Lấy giá bán gần nhất/ không"
        Me.ChPriceNear.UseVisualStyleBackColor = True
        '
        'txtCongthuc
        '
        Me.txtCongthuc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCongthuc.Location = New System.Drawing.Point(327, 41)
        Me.txtCongthuc.MaxLength = 4
        Me.txtCongthuc.Name = "txtCongthuc"
        Me.txtCongthuc.Size = New System.Drawing.Size(79, 22)
        Me.txtCongthuc.TabIndex = 23
        Me.txtCongthuc.Visible = False
        '
        'txtSoCot
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.txtSoCot.Appearance = Appearance13
        Me.txtSoCot.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoCot.Location = New System.Drawing.Point(232, 42)
        Me.txtSoCot.MaxLength = 1
        Me.txtSoCot.Name = "txtSoCot"
        Me.txtSoCot.Size = New System.Drawing.Size(25, 22)
        Me.txtSoCot.TabIndex = 23
        Me.txtSoCot.Text = "2"
        Me.txtSoCot.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        Me.ToolTip1.SetToolTip(Me.txtSoCot, "Số cột tối thiểu cho công thức qui đổi là 2 và tối đa là 5 !")
        Me.txtSoCot.Visible = False
        '
        'ChOrderShowIncome
        '
        Me.ChOrderShowIncome.AutoSize = True
        Me.ChOrderShowIncome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChOrderShowIncome.Location = New System.Drawing.Point(28, 91)
        Me.ChOrderShowIncome.Name = "ChOrderShowIncome"
        Me.ChOrderShowIncome.Size = New System.Drawing.Size(263, 17)
        Me.ChOrderShowIncome.TabIndex = 23
        Me.ChOrderShowIncome.Text = "Danh sách phiếu xuất thể hiện tiền đã thu/ không"
        Me.ChOrderShowIncome.UseVisualStyleBackColor = True
        '
        'chIsSumQty
        '
        Me.chIsSumQty.AutoSize = True
        Me.chIsSumQty.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIsSumQty.Location = New System.Drawing.Point(457, 114)
        Me.chIsSumQty.Name = "chIsSumQty"
        Me.chIsSumQty.Size = New System.Drawing.Size(269, 17)
        Me.chIsSumQty.TabIndex = 25
        Me.chIsSumQty.Text = "Quét cùng mặt hàng -> cộng dồn số lượng / không"
        Me.chIsSumQty.UseVisualStyleBackColor = True
        '
        'ChViewPriceNear
        '
        Me.ChViewPriceNear.AutoSize = True
        Me.ChViewPriceNear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChViewPriceNear.Location = New System.Drawing.Point(457, 91)
        Me.ChViewPriceNear.Name = "ChViewPriceNear"
        Me.ChViewPriceNear.Size = New System.Drawing.Size(182, 17)
        Me.ChViewPriceNear.TabIndex = 25
        Me.ChViewPriceNear.Text = "Hiển thị giá bán gần nhất/ không"
        Me.ChViewPriceNear.UseVisualStyleBackColor = True
        '
        'chIsShowPOS
        '
        Me.chIsShowPOS.AutoSize = True
        Me.chIsShowPOS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIsShowPOS.Location = New System.Drawing.Point(28, 68)
        Me.chIsShowPOS.Name = "chIsShowPOS"
        Me.chIsShowPOS.Size = New System.Drawing.Size(176, 17)
        Me.chIsShowPOS.TabIndex = 25
        Me.chIsShowPOS.Text = "Hiển thị màn hình bán lẻ/ không"
        Me.chIsShowPOS.UseVisualStyleBackColor = True
        '
        'lblCongthuc
        '
        Me.lblCongthuc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCongthuc.Location = New System.Drawing.Point(263, 44)
        Me.lblCongthuc.Name = "lblCongthuc"
        Me.lblCongthuc.Size = New System.Drawing.Size(63, 18)
        Me.lblCongthuc.TabIndex = 22
        Me.lblCongthuc.Text = "Công thức"
        Me.lblCongthuc.Visible = False
        '
        'chkEmployLogin
        '
        Me.chkEmployLogin.AutoSize = True
        Me.chkEmployLogin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmployLogin.Location = New System.Drawing.Point(28, 114)
        Me.chkEmployLogin.Name = "chkEmployLogin"
        Me.chkEmployLogin.Size = New System.Drawing.Size(401, 17)
        Me.chkEmployLogin.TabIndex = 8
        Me.chkEmployLogin.Text = "Mặc định nhân viên tại các nghiệp vụ ( nhân viên đăng nhập / theo đối tượng )"
        Me.chkEmployLogin.UseVisualStyleBackColor = True
        '
        'lblSoCot
        '
        Me.lblSoCot.AutoSize = True
        Me.lblSoCot.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoCot.Location = New System.Drawing.Point(184, 44)
        Me.lblSoCot.Name = "lblSoCot"
        Me.lblSoCot.Size = New System.Drawing.Size(43, 15)
        Me.lblSoCot.TabIndex = 22
        Me.lblSoCot.Text = "| Số cột"
        Me.lblSoCot.Visible = False
        '
        'chPriceObGroup
        '
        Me.chPriceObGroup.AutoSize = True
        Me.chPriceObGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPriceObGroup.Location = New System.Drawing.Point(457, 20)
        Me.chPriceObGroup.Name = "chPriceObGroup"
        Me.chPriceObGroup.Size = New System.Drawing.Size(222, 17)
        Me.chPriceObGroup.TabIndex = 21
        Me.chPriceObGroup.Text = "Áp dụng  mức giá  theo nhóm / đối tượng"
        Me.chPriceObGroup.UseVisualStyleBackColor = True
        '
        'rdoOption
        '
        Me.rdoOption.AutoSize = True
        Me.rdoOption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoOption.Location = New System.Drawing.Point(666, 43)
        Me.rdoOption.Name = "rdoOption"
        Me.rdoOption.Size = New System.Drawing.Size(69, 17)
        Me.rdoOption.TabIndex = 20
        Me.rdoOption.TabStop = True
        Me.rdoOption.Text = "Tùy chọn"
        Me.rdoOption.UseVisualStyleBackColor = True
        '
        'rdoPriceLevel_Order
        '
        Me.rdoPriceLevel_Order.AutoSize = True
        Me.rdoPriceLevel_Order.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPriceLevel_Order.Location = New System.Drawing.Point(457, 43)
        Me.rdoPriceLevel_Order.Name = "rdoPriceLevel_Order"
        Me.rdoPriceLevel_Order.Size = New System.Drawing.Size(184, 17)
        Me.rdoPriceLevel_Order.TabIndex = 5
        Me.rdoPriceLevel_Order.TabStop = True
        Me.rdoPriceLevel_Order.Text = "Áp dụng mức giá theo phiếu xuất"
        Me.rdoPriceLevel_Order.UseVisualStyleBackColor = True
        '
        'chkApply_Level
        '
        Me.chkApply_Level.AutoSize = True
        Me.chkApply_Level.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkApply_Level.Location = New System.Drawing.Point(28, 20)
        Me.chkApply_Level.Name = "chkApply_Level"
        Me.chkApply_Level.Size = New System.Drawing.Size(229, 17)
        Me.chkApply_Level.TabIndex = 1
        Me.chkApply_Level.Text = "Áp dụng thiết lập mức giá / không áp dụng"
        Me.chkApply_Level.UseVisualStyleBackColor = True
        '
        'chk_Method
        '
        Me.chk_Method.AutoSize = True
        Me.chk_Method.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Method.Location = New System.Drawing.Point(28, 43)
        Me.chk_Method.Name = "chk_Method"
        Me.chk_Method.Size = New System.Drawing.Size(155, 17)
        Me.chk_Method.TabIndex = 3
        Me.chk_Method.Text = "Áp dụng công thức quy đổi"
        Me.chk_Method.UseVisualStyleBackColor = True
        '
        'chkPriceObject
        '
        Me.chkPriceObject.AutoSize = True
        Me.chkPriceObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPriceObject.Location = New System.Drawing.Point(457, 68)
        Me.chkPriceObject.Name = "chkPriceObject"
        Me.chkPriceObject.Size = New System.Drawing.Size(311, 17)
        Me.chkPriceObject.TabIndex = 4
        Me.chkPriceObject.Text = "Áp dụng thiết lập mức giá theo khách hàng / theo hàng hóa"
        Me.chkPriceObject.UseVisualStyleBackColor = True
        '
        'UltraGroupBox7
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox7.Appearance = Appearance31
        Me.UltraGroupBox7.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance33.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox7.ContentAreaAppearance = Appearance33
        Me.UltraGroupBox7.Controls.Add(Me.cboXuatKyGui)
        Me.UltraGroupBox7.Controls.Add(Me.cboNhapTraKyGui)
        Me.UltraGroupBox7.Controls.Add(Me.cboOtherOrder)
        Me.UltraGroupBox7.Controls.Add(Me.Label51)
        Me.UltraGroupBox7.Controls.Add(Me.cboOtherImport)
        Me.UltraGroupBox7.Controls.Add(Me.Label50)
        Me.UltraGroupBox7.Controls.Add(Me.Label20)
        Me.UltraGroupBox7.Controls.Add(Me.Label22)
    End Sub
#End Region
End Class
