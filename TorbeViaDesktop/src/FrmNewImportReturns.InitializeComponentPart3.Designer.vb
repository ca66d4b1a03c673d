Partial Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand36 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab25 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab26 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab27 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel10.Location = New System.Drawing.Point(665, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(5, 55)
        Me.Panel10.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel4)
        Me.Panel7.Controls.Add(Me.txtQuantity)
        Me.Panel7.Controls.Add(Me.lblton)
        Me.Panel7.Controls.Add(Me.Panel11)
        Me.Panel7.Controls.Add(Me.cboPrice)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(670, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(160, 55)
        Me.Panel7.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(54, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(3, 29)
        Me.Panel4.TabIndex = 3
        '
        'txtQuantity
        '
        Appearance127.BorderColor = System.Drawing.Color.Red
        Appearance127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance127.TextHAlignAsString = "Right"
        Appearance127.TextVAlignAsString = "Middle"
        Me.txtQuantity.Appearance = Appearance127
        Me.txtQuantity.AutoSize = False
        Me.txtQuantity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQuantity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(0, 0)
        Me.txtQuantity.MaxLength = 50
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(57, 29)
        Me.txtQuantity.TabIndex = 0
        Me.txtQuantity.Text = "1"
        '
        'lblton
        '
        Appearance130.BackColor = System.Drawing.Color.LemonChiffon
        Appearance130.BorderColor = System.Drawing.Color.DarkGray
        Appearance130.ForeColor = System.Drawing.Color.Red
        Appearance130.TextHAlignAsString = "Right"
        Appearance130.TextVAlignAsString = "Middle"
        Me.lblton.Appearance = Appearance130
        Me.lblton.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblton.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblton.Location = New System.Drawing.Point(57, 0)
        Me.lblton.Name = "lblton"
        Me.lblton.Size = New System.Drawing.Size(103, 29)
        Me.lblton.TabIndex = 2
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel11.Location = New System.Drawing.Point(0, 29)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(160, 3)
        Me.Panel11.TabIndex = 0
        '
        'cboPrice
        '
        Appearance131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance131.TextHAlignAsString = "Right"
        Me.cboPrice.Appearance = Appearance131
        Me.cboPrice.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance132.BackColor = System.Drawing.SystemColors.Window
        Appearance132.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPrice.DisplayLayout.Appearance = Appearance132
        Me.cboPrice.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand36.ColHeadersVisible = False
        Me.cboPrice.DisplayLayout.BandsSerializer.Add(UltraGridBand36)
        Me.cboPrice.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboPrice.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance133.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance133.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance133.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance133.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.GroupByBox.Appearance = Appearance133
        Appearance134.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPrice.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance134
        Me.cboPrice.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance135.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance135.BackColor2 = System.Drawing.SystemColors.Control
        Appearance135.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance135.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPrice.DisplayLayout.GroupByBox.PromptAppearance = Appearance135
        Me.cboPrice.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPrice.DisplayLayout.MaxRowScrollRegions = 1
        Appearance136.BackColor = System.Drawing.SystemColors.Window
        Appearance136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPrice.DisplayLayout.Override.ActiveCellAppearance = Appearance136
        Appearance137.BackColor = System.Drawing.SystemColors.Highlight
        Appearance137.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPrice.DisplayLayout.Override.ActiveRowAppearance = Appearance137
        Me.cboPrice.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrice.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance138.BackColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.Override.CardAreaAppearance = Appearance138
        Appearance139.BorderColor = System.Drawing.Color.Silver
        Appearance139.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPrice.DisplayLayout.Override.CellAppearance = Appearance139
        Me.cboPrice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPrice.DisplayLayout.Override.CellPadding = 0
        Appearance140.BackColor = System.Drawing.SystemColors.Control
        Appearance140.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance140.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance140.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.Override.GroupByRowAppearance = Appearance140
        Appearance141.TextHAlignAsString = "Left"
        Me.cboPrice.DisplayLayout.Override.HeaderAppearance = Appearance141
        Me.cboPrice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPrice.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance142.BackColor = System.Drawing.SystemColors.Window
        Appearance142.BorderColor = System.Drawing.Color.Silver
        Me.cboPrice.DisplayLayout.Override.RowAppearance = Appearance142
        Me.cboPrice.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance143.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPrice.DisplayLayout.Override.TemplateAddRowAppearance = Appearance143
        Me.cboPrice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPrice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPrice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPrice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPrice.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cboPrice.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPrice.Location = New System.Drawing.Point(0, 32)
        Me.cboPrice.Name = "cboPrice"
        Me.cboPrice.Size = New System.Drawing.Size(160, 23)
        Me.cboPrice.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cboPrice, "Đơn giá")
        '
        'Panel9
        '
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(830, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(5, 55)
        Me.Panel9.TabIndex = 2
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnAdd)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(835, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(45, 55)
        Me.Panel8.TabIndex = 27
        '
        'btnAdd
        '
        Appearance144.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance144.BackColor2 = System.Drawing.Color.White
        Appearance144.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance144.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance144.FontData.BoldAsString = "True"
        Appearance144.Image = My.Resources.Resources.down
        Appearance144.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance144.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance144
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance112.BackColor = System.Drawing.Color.Yellow
        Appearance112.BackColor2 = System.Drawing.Color.White
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnAdd.HotTrackAppearance = Appearance112
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAdd.Location = New System.Drawing.Point(0, 0)
        Me.btnAdd.Name = "btnAdd"
        Appearance113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance113.BackColor2 = System.Drawing.Color.White
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnAdd.PressedAppearance = Appearance113
        Me.btnAdd.Size = New System.Drawing.Size(45, 55)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lbProduct)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(97, 55)
        Me.Panel6.TabIndex = 0
        '
        'lbProduct
        '
        Me.lbProduct.BackColor = System.Drawing.Color.Transparent
        Me.lbProduct.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProduct.Location = New System.Drawing.Point(5, 5)
        Me.lbProduct.Name = "lbProduct"
        Me.lbProduct.Size = New System.Drawing.Size(85, 45)
        Me.lbProduct.TabIndex = 12
        Me.lbProduct.Text = "Mã hàng (F9)"
        Me.lbProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.chkNoFilterProduct)
        Me.Panel2.Controls.Add(Me.UltraTabControl2)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(880, 155)
        Me.Panel2.TabIndex = 36
        '
        'chkNoFilterProduct
        '
        Me.chkNoFilterProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance146.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Appearance = Appearance146
        Me.chkNoFilterProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Location = New System.Drawing.Point(722, 1)
        Me.chkNoFilterProduct.Name = "chkNoFilterProduct"
        Me.chkNoFilterProduct.Size = New System.Drawing.Size(155, 19)
        Me.chkNoFilterProduct.TabIndex = 5
        Me.chkNoFilterProduct.Text = "Không dùng DS hàng hóa"
        '
        'UltraTabControl2
        '
        Appearance147.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.ActiveTabAppearance = Appearance147
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance6
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(880, 155)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl2.TabIndex = 0
        Appearance117.BackColor = System.Drawing.Color.Transparent
        UltraTab25.Appearance = Appearance117
        UltraTab25.Key = "001"
        UltraTab25.TabPage = Me.UltraTabPageControl5
        UltraTab25.Text = "Thông tin trả hàng"
        Appearance119.BackColor = System.Drawing.Color.Transparent
        UltraTab26.Appearance = Appearance119
        UltraTab26.Key = "003"
        UltraTab26.TabPage = Me.UltraTabPageControl7
        UltraTab26.Text = "Ghi chú"
        Appearance120.BackColor = System.Drawing.Color.Transparent
        UltraTab27.Appearance = Appearance120
        UltraTab27.Key = "004"
        UltraTab27.TabPage = Me.UltraTabPageControl8
        UltraTab27.Text = "Theo dõi"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab25, UltraTab26, UltraTab27})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(876, 132)
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 155)
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(880, 0)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 155)
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(880, 0)
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 155)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(880, 0)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.chkIsDebt)
        Me.Panel5.Controls.Add(Me.PanelPayMent)
        Me.Panel5.Controls.Add(Me.LabelCurEndTotal)
        Me.Panel5.Controls.Add(Me.LabelCurPercent)
        Me.Panel5.Controls.Add(Me.LabelCurTax)
        Me.Panel5.Controls.Add(Me.LabelCurTotalDiscount)
        Me.Panel5.Controls.Add(Me.Label49)
        Me.Panel5.Controls.Add(Me.Label48)
        Me.Panel5.Controls.Add(Me.cboTax)
        Me.Panel5.Controls.Add(Me.txtMPercent)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.txtTotalTax)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.txtEndTotal)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.txtPercent)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.txtTotalDiscount)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 475)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(880, 160)
        Me.Panel5.TabIndex = 0
        '
        'chkIsDebt
        '
        Me.chkIsDebt.AutoSize = True
        Me.chkIsDebt.Location = New System.Drawing.Point(9, 4)
        Me.chkIsDebt.Name = "chkIsDebt"
        Me.chkIsDebt.Size = New System.Drawing.Size(239, 17)
        Me.chkIsDebt.TabIndex = 0
        Me.chkIsDebt.Text = "Phát sinh thanh toán / Cấn trừ theo công nợ"
        Me.chkIsDebt.UseVisualStyleBackColor = True
        '
        'PanelPayMent
        '
        Me.PanelPayMent.Controls.Add(Me.lblExchangeVND)
        Me.PanelPayMent.Controls.Add(Me.txtExchangeVND)
        Me.PanelPayMent.Controls.Add(Me.txttienTTCK)
        Me.PanelPayMent.Controls.Add(Me.cboCurrCK)
        Me.PanelPayMent.Controls.Add(Me.Label25)
        Me.PanelPayMent.Controls.Add(Me.txtCongno)
        Me.PanelPayMent.Controls.Add(Me.Label23)
        Me.PanelPayMent.Controls.Add(Me.txtMathe)
        Me.PanelPayMent.Controls.Add(Me.txtPhicathe)
        Me.PanelPayMent.Controls.Add(Me.Label22)
        Me.PanelPayMent.Controls.Add(Me.Label21)
        Me.PanelPayMent.Controls.Add(Me.cboloaithe)
        Me.PanelPayMent.Controls.Add(Me.Label20)
        Me.PanelPayMent.Controls.Add(Me.cbotaikhoan)
        Me.PanelPayMent.Controls.Add(Me.Label16)
        Me.PanelPayMent.Controls.Add(Me.chCathe)
        Me.PanelPayMent.Controls.Add(Me.chChuyenkhoan)
        Me.PanelPayMent.Controls.Add(Me.txtchuyenkhoan)
        Me.PanelPayMent.Controls.Add(Me.chTienmat)
        Me.PanelPayMent.Controls.Add(Me.txtThanhtoan)
        Me.PanelPayMent.Controls.Add(Me.cboCurrTM)
        Me.PanelPayMent.Controls.Add(Me.Label17)
        Me.PanelPayMent.Controls.Add(Me.txtTienmat)
        Me.PanelPayMent.Location = New System.Drawing.Point(1, 25)
        Me.PanelPayMent.Name = "PanelPayMent"
        Me.PanelPayMent.Size = New System.Drawing.Size(436, 134)
        Me.PanelPayMent.TabIndex = 1
        Me.PanelPayMent.Visible = False
        '
        'lblExchangeVND
        '
        Me.lblExchangeVND.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExchangeVND.AutoSize = True
        Me.lblExchangeVND.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExchangeVND.Location = New System.Drawing.Point(29, 62)
        Me.lblExchangeVND.Name = "lblExchangeVND"
        Me.lblExchangeVND.Size = New System.Drawing.Size(36, 13)
        Me.lblExchangeVND.TabIndex = 10
        Me.lblExchangeVND.Text = "Tỷ giá"
        Me.lblExchangeVND.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtExchangeVND
        '
        Me.txtExchangeVND.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.LemonChiffon
        Appearance1.ForeColor = System.Drawing.Color.DarkRed
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtExchangeVND.Appearance = Appearance1
        Me.txtExchangeVND.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtExchangeVND.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExchangeVND.Location = New System.Drawing.Point(85, 59)
        Me.txtExchangeVND.MaxLength = 50
        Me.txtExchangeVND.Name = "txtExchangeVND"
        Me.txtExchangeVND.Size = New System.Drawing.Size(99, 22)
        Me.txtExchangeVND.TabIndex = 11
        Me.txtExchangeVND.TabStop = False
        Me.txtExchangeVND.Text = "1"
        '
        'txttienTTCK
        '
        Me.txttienTTCK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance114.BackColor = System.Drawing.Color.LemonChiffon
        Appearance114.ForeColor = System.Drawing.Color.DarkRed
        Appearance114.TextHAlignAsString = "Right"
        Appearance114.TextVAlignAsString = "Middle"
        Me.txttienTTCK.Appearance = Appearance114
        Me.txttienTTCK.BackColor = System.Drawing.Color.LemonChiffon
        Me.txttienTTCK.Enabled = False
        Me.txttienTTCK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttienTTCK.Location = New System.Drawing.Point(325, 32)
        Me.txttienTTCK.MaxLength = 50
        Me.txttienTTCK.Name = "txttienTTCK"
        Me.txttienTTCK.Size = New System.Drawing.Size(105, 22)
        Me.txttienTTCK.TabIndex = 9
        Me.txttienTTCK.TabStop = False
        Me.txttienTTCK.Text = "0"
        '
        'cboCurrCK
        '
        Me.cboCurrCK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrCK.Enabled = False
        Me.cboCurrCK.FormattingEnabled = True
        Me.cboCurrCK.Location = New System.Drawing.Point(258, 33)
        Me.cboCurrCK.Name = "cboCurrCK"
        Me.cboCurrCK.Size = New System.Drawing.Size(61, 21)
        Me.cboCurrCK.TabIndex = 8
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(187, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 13)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "Thanh toán"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCongno
        '
        Me.txtCongno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance115.BackColor = System.Drawing.Color.Red
        Appearance115.ForeColor = System.Drawing.Color.Yellow
        Appearance115.TextHAlignAsString = "Right"
        Appearance115.TextVAlignAsString = "Middle"
        Me.txtCongno.Appearance = Appearance115
        Me.txtCongno.BackColor = System.Drawing.Color.Red
        Me.txtCongno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCongno.Location = New System.Drawing.Point(86, 106)
        Me.txtCongno.MaxLength = 50
        Me.txtCongno.Name = "txtCongno"
        Me.txtCongno.ReadOnly = True
        Me.txtCongno.Size = New System.Drawing.Size(99, 22)
        Me.txtCongno.TabIndex = 18
        Me.txtCongno.TabStop = False
        Me.txtCongno.Text = "0"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(13, 112)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Công nợ"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMathe
        '
        Me.txtMathe.Enabled = False
        Me.txtMathe.Location = New System.Drawing.Point(258, 106)
        Me.txtMathe.MaxLength = 50
        Me.txtMathe.Name = "txtMathe"
        Me.txtMathe.Size = New System.Drawing.Size(95, 22)
        Me.txtMathe.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtMathe, "Ký hiệu hóa đơn")
        '
        'txtPhicathe
        '
        Me.txtPhicathe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.ForeColor = System.Drawing.Color.DarkRed
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.txtPhicathe.Appearance = Appearance14
        Me.txtPhicathe.BackColor = System.Drawing.Color.White
        Me.txtPhicathe.Enabled = False
        Me.txtPhicathe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhicathe.Location = New System.Drawing.Point(396, 106)
        Me.txtPhicathe.MaxLength = 50
        Me.txtPhicathe.Name = "txtPhicathe"
        Me.txtPhicathe.Size = New System.Drawing.Size(34, 22)
        Me.txtPhicathe.TabIndex = 22
        Me.txtPhicathe.Text = "0"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(359, 110)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "%Phí"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(192, 112)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Mã thẻ"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboloaithe
        '
        Me.cboloaithe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboloaithe.Enabled = False
        Me.cboloaithe.FormattingEnabled = True
        Me.cboloaithe.Location = New System.Drawing.Point(258, 81)
        Me.cboloaithe.Name = "cboloaithe"
        Me.cboloaithe.Size = New System.Drawing.Size(172, 21)
        Me.cboloaithe.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(190, 85)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Loại thẻ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbotaikhoan
        '
        Me.cbotaikhoan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbotaikhoan.Enabled = False
        Me.cbotaikhoan.FormattingEnabled = True
        Me.cbotaikhoan.Location = New System.Drawing.Point(258, 57)
        Me.cbotaikhoan.Name = "cbotaikhoan"
        Me.cbotaikhoan.Size = New System.Drawing.Size(172, 21)
        Me.cbotaikhoan.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(189, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Tài khoản"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chCathe
        '
        Me.chCathe.AutoSize = True
        Me.chCathe.Enabled = False
        Me.chCathe.Location = New System.Drawing.Point(85, 86)
        Me.chCathe.Name = "chCathe"
        Me.chCathe.Size = New System.Drawing.Size(58, 17)
        Me.chCathe.TabIndex = 14
        Me.chCathe.Text = "Cà thẻ"
        Me.chCathe.UseVisualStyleBackColor = True
        '
        'chChuyenkhoan
        '
        Me.chChuyenkhoan.AutoSize = True
        Me.chChuyenkhoan.Location = New System.Drawing.Point(9, 37)
        Me.chChuyenkhoan.Name = "chChuyenkhoan"
        Me.chChuyenkhoan.Size = New System.Drawing.Size(67, 17)
        Me.chChuyenkhoan.TabIndex = 5
        Me.chChuyenkhoan.Text = "C.Khoản"
        Me.chChuyenkhoan.UseVisualStyleBackColor = True
        '
        'txtchuyenkhoan
        '
        Me.txtchuyenkhoan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance116.BackColor = System.Drawing.Color.LemonChiffon
        Appearance116.ForeColor = System.Drawing.Color.DarkRed
        Appearance116.TextHAlignAsString = "Right"
        Appearance116.TextVAlignAsString = "Middle"
        Me.txtchuyenkhoan.Appearance = Appearance116
        Me.txtchuyenkhoan.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtchuyenkhoan.Enabled = False
        Me.txtchuyenkhoan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchuyenkhoan.Location = New System.Drawing.Point(85, 34)
        Me.txtchuyenkhoan.MaxLength = 50
        Me.txtchuyenkhoan.Name = "txtchuyenkhoan"
        Me.txtchuyenkhoan.Size = New System.Drawing.Size(99, 22)
        Me.txtchuyenkhoan.TabIndex = 6
        Me.txtchuyenkhoan.TabStop = False
        Me.txtchuyenkhoan.Text = "0"
        '
        'chTienmat
        '
        Me.chTienmat.AutoSize = True
        Me.chTienmat.Location = New System.Drawing.Point(9, 10)
        Me.chTienmat.Name = "chTienmat"
        Me.chTienmat.Size = New System.Drawing.Size(67, 17)
        Me.chTienmat.TabIndex = 0
        Me.chTienmat.Text = "Tiền mặt"
        Me.chTienmat.UseVisualStyleBackColor = True
        '
        'txtThanhtoan
        '
        Me.txtThanhtoan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance124.BackColor = System.Drawing.Color.LemonChiffon
        Appearance124.ForeColor = System.Drawing.Color.DarkRed
        Appearance124.TextHAlignAsString = "Right"
        Appearance124.TextVAlignAsString = "Middle"
        Me.txtThanhtoan.Appearance = Appearance124
        Me.txtThanhtoan.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtThanhtoan.Enabled = False
        Me.txtThanhtoan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThanhtoan.Location = New System.Drawing.Point(325, 6)
        Me.txtThanhtoan.MaxLength = 50
        Me.txtThanhtoan.Name = "txtThanhtoan"
        Me.txtThanhtoan.Size = New System.Drawing.Size(105, 22)
        Me.txtThanhtoan.TabIndex = 4
        Me.txtThanhtoan.TabStop = False
        Me.txtThanhtoan.Text = "0"
        '
        'cboCurrTM
        '
        Me.cboCurrTM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrTM.Enabled = False
        Me.cboCurrTM.FormattingEnabled = True
        Me.cboCurrTM.Location = New System.Drawing.Point(258, 7)
        Me.cboCurrTM.Name = "cboCurrTM"
        Me.cboCurrTM.Size = New System.Drawing.Size(61, 21)
        Me.cboCurrTM.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(187, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Thanh toán"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTienmat
        '
        Me.txtTienmat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance145.BackColor = System.Drawing.Color.LemonChiffon
        Appearance145.ForeColor = System.Drawing.Color.DarkRed
        Appearance145.TextHAlignAsString = "Right"
        Appearance145.TextVAlignAsString = "Middle"
        Me.txtTienmat.Appearance = Appearance145
        Me.txtTienmat.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTienmat.Enabled = False
        Me.txtTienmat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTienmat.Location = New System.Drawing.Point(85, 7)
        Me.txtTienmat.MaxLength = 50
        Me.txtTienmat.Name = "txtTienmat"
        Me.txtTienmat.Size = New System.Drawing.Size(99, 22)
        Me.txtTienmat.TabIndex = 1
        Me.txtTienmat.TabStop = False
        Me.txtTienmat.Text = "0"
        '
        'LabelCurEndTotal
        '
        Me.LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurEndTotal.AutoSize = True
        Me.LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurEndTotal.Location = New System.Drawing.Point(840, 92)
        Me.LabelCurEndTotal.Name = "LabelCurEndTotal"
        Me.LabelCurEndTotal.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurEndTotal.TabIndex = 17
        Me.LabelCurEndTotal.Text = "VND"
        Me.LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurPercent
        '
        Me.LabelCurPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurPercent.AutoSize = True
        Me.LabelCurPercent.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurPercent.Location = New System.Drawing.Point(840, 66)
        Me.LabelCurPercent.Name = "LabelCurPercent"
        Me.LabelCurPercent.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurPercent.TabIndex = 14
        Me.LabelCurPercent.Text = "VND"
        Me.LabelCurPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurTax
        '
        Me.LabelCurTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTax.AutoSize = True
        Me.LabelCurTax.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTax.Location = New System.Drawing.Point(840, 39)
        Me.LabelCurTax.Name = "LabelCurTax"
        Me.LabelCurTax.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurTax.TabIndex = 9
        Me.LabelCurTax.Text = "VND"
        Me.LabelCurTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurTotalDiscount
        '
        Me.LabelCurTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTotalDiscount.AutoSize = True
        Me.LabelCurTotalDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTotalDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTotalDiscount.Location = New System.Drawing.Point(840, 12)
        Me.LabelCurTotalDiscount.Name = "LabelCurTotalDiscount"
        Me.LabelCurTotalDiscount.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurTotalDiscount.TabIndex = 4
        Me.LabelCurTotalDiscount.Text = "VND"
        Me.LabelCurTotalDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
    End Sub

End Class
