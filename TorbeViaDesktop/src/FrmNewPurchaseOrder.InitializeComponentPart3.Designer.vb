Partial Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Band24 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        dim point33 as Point
        point33 = New System.Drawing.Point(1, 20)
        dim size30 as Size
        size30 = New System.Drawing.Size(740, 197)
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.RoyalBlue
        Appearance27.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance14
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance29
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance30.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance31
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 20
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        me.grid.Location = point33
        Me.grid.Name = "grid"
        me.grid.Size = size30
        Me.grid.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.grid, "Danh sách hàng đặt mua")
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Me.txtdatcoc)
        Me.Panel12.Controls.Add(Me.Label1)
        Me.Panel12.Controls.Add(Me.LabelCount)
        Me.Panel12.Controls.Add(Me.txtSIDFromHQ)
        Me.Panel12.Controls.Add(Me.LabelCurEndTotal)
        Me.Panel12.Controls.Add(Me.LabelCurPercent)
        Me.Panel12.Controls.Add(Me.LabelCurTax)
        Me.Panel12.Controls.Add(Me.LabelCurTotalDiscount)
        Me.Panel12.Controls.Add(Me.Label49)
        Me.Panel12.Controls.Add(Me.Label48)
        Me.Panel12.Controls.Add(Me.cboTax)
        Me.Panel12.Controls.Add(Me.txtMPercent)
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Controls.Add(Me.txtTotalTax)
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.txtEndTotal)
        Me.Panel12.Controls.Add(Me.Label19)
        Me.Panel12.Controls.Add(Me.txtPercent)
        Me.Panel12.Controls.Add(Me.Label18)
        Me.Panel12.Controls.Add(Me.txtTotalDiscount)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point34 as Point
        point34 = New System.Drawing.Point(1, 217)
        Me.Panel12.Location = point34
        Me.Panel12.Name = "Panel12"
        dim size31 as Size
        size31 = New System.Drawing.Size(740, 111)
        Me.Panel12.Size = size31
        Me.Panel12.TabIndex = 5
        Me.txtdatcoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.ForeColor = System.Drawing.Color.DarkRed
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtdatcoc.Appearance = Appearance1
        Me.txtdatcoc.BackColor = System.Drawing.Color.White
        Me.txtdatcoc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point35 as Point
        point35 = New System.Drawing.Point(276, 6)
        Me.txtdatcoc.Location = point35
        Me.txtdatcoc.MaxLength = 50
        Me.txtdatcoc.Name = "txtdatcoc"
        dim size32 as Size
        size32 = New System.Drawing.Size(121, 22)
        Me.txtdatcoc.Size = size32
        Me.txtdatcoc.TabIndex = 109
        Me.txtdatcoc.Text = "0"
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point36 as Point
        point36 = New System.Drawing.Point(197, 11)
        Me.Label1.Location = point36
        Me.Label1.Name = "Label1"
        dim size33 as Size
        size33 = New System.Drawing.Size(44, 13)
        Me.Label1.Size = size33
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Đặt cọc"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Appearance10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelCount.Appearance = Appearance10
        Me.LabelCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point37 as Point
        point37 = New System.Drawing.Point(13, 79)
        Me.LabelCount.Location = point37
        Me.LabelCount.Name = "LabelCount"
        dim size34 as Size
        size34 = New System.Drawing.Size(200, 19)
        Me.LabelCount.Size = size34
        Me.LabelCount.TabIndex = 107
        Me.LabelCount.Text = "Tổng số đơn vị hàng: 0"
        Me.LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurEndTotal.AutoSize = True
        Me.LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point38 as Point
        point38 = New System.Drawing.Point(700, 86)
        Me.LabelCurEndTotal.Location = point38
        Me.LabelCurEndTotal.Name = "LabelCurEndTotal"
        dim size35 as Size
        size35 = New System.Drawing.Size(27, 13)
        Me.LabelCurEndTotal.Size = size35
        Me.LabelCurEndTotal.TabIndex = 18
        Me.LabelCurEndTotal.Text = "VND"
        Me.LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCurPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurPercent.AutoSize = True
        Me.LabelCurPercent.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point39 as Point
        point39 = New System.Drawing.Point(700, 58)
        Me.LabelCurPercent.Location = point39
        Me.LabelCurPercent.Name = "LabelCurPercent"
        dim size36 as Size
        size36 = New System.Drawing.Size(27, 13)
        Me.LabelCurPercent.Size = size36
        Me.LabelCurPercent.TabIndex = 15
        Me.LabelCurPercent.Text = "VND"
        Me.LabelCurPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCurTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTax.AutoSize = True
        Me.LabelCurTax.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point40 as Point
        point40 = New System.Drawing.Point(700, 34)
        Me.LabelCurTax.Location = point40
        Me.LabelCurTax.Name = "LabelCurTax"
        dim size37 as Size
        size37 = New System.Drawing.Size(27, 13)
        Me.LabelCurTax.Size = size37
        Me.LabelCurTax.TabIndex = 10
        Me.LabelCurTax.Text = "VND"
        Me.LabelCurTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCurTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTotalDiscount.AutoSize = True
        Me.LabelCurTotalDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTotalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point41 as Point
        point41 = New System.Drawing.Point(700, 10)
        Me.LabelCurTotalDiscount.Location = point41
        Me.LabelCurTotalDiscount.Name = "LabelCurTotalDiscount"
        dim size38 as Size
        size38 = New System.Drawing.Size(27, 13)
        Me.LabelCurTotalDiscount.Size = size38
        Me.LabelCurTotalDiscount.TabIndex = 5
        Me.LabelCurTotalDiscount.Text = "VND"
        Me.LabelCurTotalDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point42 as Point
        point42 = New System.Drawing.Point(575, 58)
        Me.Label49.Location = point42
        Me.Label49.Name = "Label49"
        dim size39 as Size
        size39 = New System.Drawing.Size(18, 13)
        Me.Label49.Size = size39
        Me.Label49.TabIndex = 13
        Me.Label49.Text = "%"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point43 as Point
        point43 = New System.Drawing.Point(570, 33)
        Me.Label48.Location = point43
        Me.Label48.Name = "Label48"
        dim size40 as Size
        size40 = New System.Drawing.Size(18, 13)
        Me.Label48.Size = size40
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "%"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cboTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.ForeColor = System.Drawing.Color.DarkRed
        Appearance19.TextHAlignAsString = "Right"
        Me.cboTax.Appearance = Appearance19
        Me.cboTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance13.FontData.SizeInPoints = 12!
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance13.TextHAlignAsString = "Right"
        Me.cboTax.ItemAppearance = Appearance13
        dim point44 as Point
        point44 = New System.Drawing.Point(502, 31)
        Me.cboTax.Location = point44
        Me.cboTax.Name = "cboTax"
        dim size41 as Size
        size41 = New System.Drawing.Size(65, 22)
        Me.cboTax.Size = size41
        Me.cboTax.SyncWithCurrencyManager = False
        Me.cboTax.TabIndex = 7
        Me.txtMPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.ForeColor = System.Drawing.Color.DarkRed
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.txtMPercent.Appearance = Appearance2
        Me.txtMPercent.BackColor = System.Drawing.Color.White
        Me.txtMPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point45 as Point
        point45 = New System.Drawing.Point(593, 55)
        Me.txtMPercent.Location = point45
        Me.txtMPercent.MaxLength = 50
        Me.txtMPercent.Name = "txtMPercent"
        dim size42 as Size
        size42 = New System.Drawing.Size(104, 22)
        Me.txtMPercent.Size = size42
        Me.txtMPercent.TabIndex = 14
        Me.txtMPercent.Text = "0"
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point46 as Point
        point46 = New System.Drawing.Point(430, 34)
        Me.Label7.Location = point46
        Me.Label7.Name = "Label7"
        dim size43 as Size
        size43 = New System.Drawing.Size(52, 13)
        Me.Label7.Size = size43
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Tiền thuế"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotalTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.LemonChiffon
        Appearance6.ForeColor = System.Drawing.Color.DarkRed
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtTotalTax.Appearance = Appearance6
        Me.txtTotalTax.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point47 as Point
        point47 = New System.Drawing.Point(593, 31)
        Me.txtTotalTax.Location = point47
        Me.txtTotalTax.MaxLength = 50
        Me.txtTotalTax.Name = "txtTotalTax"
        dim size44 as Size
        size44 = New System.Drawing.Size(104, 22)
        Me.txtTotalTax.Size = size44
        Me.txtTotalTax.TabIndex = 9
        Me.txtTotalTax.Text = "0"
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        dim point48 as Point
        point48 = New System.Drawing.Point(430, 87)
        Me.Label12.Location = point48
        Me.Label12.Name = "Label12"
        dim size45 as Size
        size45 = New System.Drawing.Size(65, 13)
        Me.Label12.Size = size45
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Tổng cộng"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Red
        Appearance5.ForeColor = System.Drawing.Color.Yellow
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtEndTotal.Appearance = Appearance5
        Me.txtEndTotal.BackColor = System.Drawing.Color.Red
        Me.txtEndTotal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point49 as Point
        point49 = New System.Drawing.Point(502, 79)
        Me.txtEndTotal.Location = point49
        Me.txtEndTotal.MaxLength = 50
        Me.txtEndTotal.Name = "txtEndTotal"
        Me.txtEndTotal.ReadOnly = True
        dim size46 as Size
        size46 = New System.Drawing.Size(195, 29)
        Me.txtEndTotal.Size = size46
        Me.txtEndTotal.TabIndex = 17
        Me.txtEndTotal.TabStop = False
        Me.txtEndTotal.Text = "0"
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point50 as Point
        point50 = New System.Drawing.Point(430, 58)
        Me.Label19.Location = point50
        Me.Label19.Name = "Label19"
        dim size47 as Size
        size47 = New System.Drawing.Size(47, 13)
        Me.Label19.Size = size47
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "Giảm giá"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.ForeColor = System.Drawing.Color.DarkRed
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.txtPercent.Appearance = Appearance22
        Me.txtPercent.BackColor = System.Drawing.Color.White
        Me.txtPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point51 as Point
        point51 = New System.Drawing.Point(502, 55)
        Me.txtPercent.Location = point51
        Me.txtPercent.MaxLength = 50
        Me.txtPercent.Name = "txtPercent"
        dim size48 as Size
        size48 = New System.Drawing.Size(65, 22)
        Me.txtPercent.Size = size48
        Me.txtPercent.TabIndex = 12
        Me.txtPercent.Text = "0"
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point52 as Point
        point52 = New System.Drawing.Point(430, 11)
        Me.Label18.Location = point52
        Me.Label18.Name = "Label18"
        dim size49 as Size
        size49 = New System.Drawing.Size(61, 13)
        Me.Label18.Size = size49
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Thành tiền "
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.LemonChiffon
        Appearance3.ForeColor = System.Drawing.Color.DarkRed
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtTotalDiscount.Appearance = Appearance3
        Me.txtTotalDiscount.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point53 as Point
        point53 = New System.Drawing.Point(502, 7)
        Me.txtTotalDiscount.Location = point53
        Me.txtTotalDiscount.MaxLength = 50
        Me.txtTotalDiscount.Name = "txtTotalDiscount"
        Me.txtTotalDiscount.ReadOnly = True
        dim size50 as Size
        size50 = New System.Drawing.Size(195, 22)
        Me.txtTotalDiscount.Size = size50
        Me.txtTotalDiscount.TabIndex = 4
        Me.txtTotalDiscount.TabStop = False
        Me.txtTotalDiscount.Text = "0"
        Me.PanelSearch.BackColor = System.Drawing.Color.Transparent
        Me.PanelSearch.Controls.Add(Me.txtBarcode)
        Me.PanelSearch.Controls.Add(Me.Panel10)
        Me.PanelSearch.Controls.Add(Me.Panel7)
        Me.PanelSearch.Controls.Add(Me.Panel8)
        Me.PanelSearch.Controls.Add(Me.Panel6)
        Me.PanelSearch.Dock = System.Windows.Forms.DockStyle.Top
        dim point54 as Point
        point54 = New System.Drawing.Point(0, 206)
        Me.PanelSearch.Location = point54
        Me.PanelSearch.Name = "PanelSearch"
        me.PanelSearch.Padding = New System.Windows.Forms.Padding(0, 4, 0, 6)
        dim size51 as Size
        size51 = New System.Drawing.Size(742, 63)
        Me.PanelSearch.Size = size51
        Me.PanelSearch.TabIndex = 1
        Me.txtBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarcode.Font = New System.Drawing.Font("Arial", 27.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point55 as Point
        point55 = New System.Drawing.Point(97, 4)
        Me.txtBarcode.Location = point55
        Me.txtBarcode.MaxLength = 50
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        dim size52 as Size
        size52 = New System.Drawing.Size(421, 52)
        Me.txtBarcode.Size = size52
        Me.txtBarcode.TabIndex = 1
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        dim point56 as Point
        point56 = New System.Drawing.Point(518, 4)
        Me.Panel10.Location = point56
        Me.Panel10.Name = "Panel10"
        dim size53 as Size
        size53 = New System.Drawing.Size(5, 53)
        Me.Panel10.Size = size53
        Me.Panel10.TabIndex = 1
        Me.Panel7.Controls.Add(Me.Panel5)
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Controls.Add(Me.Panel4)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        dim point57 as Point
        point57 = New System.Drawing.Point(523, 4)
        Me.Panel7.Location = point57
        Me.Panel7.Name = "Panel7"
        dim size54 as Size
        size54 = New System.Drawing.Size(174, 53)
        Me.Panel7.Size = size54
        Me.Panel7.TabIndex = 2
        Me.Panel5.Controls.Add(Me.cboPrice)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        dim point58 as Point
        point58 = New System.Drawing.Point(0, 29)
        Me.Panel5.Location = point58
        Me.Panel5.Name = "Panel5"
        dim size55 as Size
        size55 = New System.Drawing.Size(174, 24)
        Me.Panel5.Size = size55
        Me.Panel5.TabIndex = 3
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.TextHAlignAsString = "Right"
        Me.cboPrice.Appearance = Appearance4
        Me.cboPrice.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPrice.DisplayLayout.Appearance = Appearance7
        Me.cboPrice.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Band24.ColHeadersVisible = false
        Me.cboPrice.DisplayLayout.BandsSerializer.Add(Band24)
        Me.cboPrice.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrice.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPrice.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.cboPrice.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPrice.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.cboPrice.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPrice.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPrice.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance24.BackColor = System.Drawing.SystemColors.Highlight
        Appearance24.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPrice.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.cboPrice.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPrice.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.Override.CardAreaAppearance = Appearance65
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Appearance66.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPrice.DisplayLayout.Override.CellAppearance = Appearance66
        Me.cboPrice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cboPrice.DisplayLayout.Override.CellPadding = 0
        Appearance67.BackColor = System.Drawing.SystemColors.Control
        Appearance67.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance67.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance67.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPrice.DisplayLayout.Override.GroupByRowAppearance = Appearance67
        Appearance68.TextHAlignAsString = "Left"
        Me.cboPrice.DisplayLayout.Override.HeaderAppearance = Appearance68
        Me.cboPrice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPrice.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance135.BackColor = System.Drawing.SystemColors.Window
        Appearance135.BorderColor = System.Drawing.Color.Silver
        Me.cboPrice.DisplayLayout.Override.RowAppearance = Appearance135
        Me.cboPrice.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance136.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPrice.DisplayLayout.Override.TemplateAddRowAppearance = Appearance136
        Me.cboPrice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPrice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPrice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPrice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPrice.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        dim point59 as Point
        point59 = New System.Drawing.Point(0, 0)
        Me.cboPrice.Location = point59
        Me.cboPrice.Name = "cboPrice"
        dim size56 as Size
        size56 = New System.Drawing.Size(174, 23)
        Me.cboPrice.Size = size56
        Me.cboPrice.TabIndex = 3
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        dim point60 as Point
        point60 = New System.Drawing.Point(0, 24)
        Me.Panel3.Location = point60
        Me.Panel3.Name = "Panel3"
        dim size57 as Size
        size57 = New System.Drawing.Size(174, 5)
        Me.Panel3.Size = size57
        Me.Panel3.TabIndex = 2
        Me.Panel4.Controls.Add(Me.txtQuantity)
        Me.Panel4.Controls.Add(Me.lblton)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        dim point61 as Point
        point61 = New System.Drawing.Point(0, 0)
        Me.Panel4.Location = point61
        Me.Panel4.Name = "Panel4"
        dim size58 as Size
        size58 = New System.Drawing.Size(174, 24)
        Me.Panel4.Size = size58
        Me.Panel4.TabIndex = 1
        Appearance32.BorderColor = System.Drawing.Color.Red
        Appearance32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.txtQuantity.Appearance = Appearance32
        Me.txtQuantity.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.txtQuantity.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtQuantity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point62 as Point
        point62 = New System.Drawing.Point(0, 0)
        Me.txtQuantity.Location = point62
        me.txtQuantity.Margin = New System.Windows.Forms.Padding(0)
        Me.txtQuantity.MaxLength = 50
        Me.txtQuantity.Name = "txtQuantity"
        dim size59 as Size
        size59 = New System.Drawing.Size(55, 24)
        Me.txtQuantity.Size = size59
        Me.txtQuantity.TabIndex = 1
        Me.txtQuantity.Text = "1"
        Appearance33.BackColor = System.Drawing.Color.LemonChiffon
        Appearance33.BorderColor = System.Drawing.Color.DarkGray
        Appearance33.ForeColor = System.Drawing.Color.Red
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblton.Appearance = Appearance33
        Me.lblton.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblton.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point63 as Point
        point63 = New System.Drawing.Point(59, 0)
        Me.lblton.Location = point63
        Me.lblton.Name = "lblton"
        dim size60 as Size
        size60 = New System.Drawing.Size(115, 24)
        Me.lblton.Size = size60
        Me.lblton.TabIndex = 0
        Me.Panel8.Controls.Add(Me.btnAdd)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        dim point64 as Point
        point64 = New System.Drawing.Point(697, 4)
        Me.Panel8.Location = point64
        Me.Panel8.Name = "Panel8"
        dim size61 as Size
        size61 = New System.Drawing.Size(45, 53)
        Me.Panel8.Size = size61
        Me.Panel8.TabIndex = 3
        Appearance34.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance34.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.Image = My.Resources.Resources.down
        Appearance34.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance34.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance34
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance35.BackColor = System.Drawing.Color.Yellow
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnAdd.HotTrackAppearance = Appearance35
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        dim point65 as Point
        point65 = New System.Drawing.Point(5, 0)
        Me.btnAdd.Location = point65
        Me.btnAdd.Name = "btnAdd"
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAdd.PressedAppearance = Appearance11
        dim size62 as Size
        size62 = New System.Drawing.Size(40, 53)
        Me.btnAdd.Size = size62
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        dim point66 as Point
        point66 = New System.Drawing.Point(0, 0)
        Me.Panel2.Location = point66
        Me.Panel2.Name = "Panel2"
        dim size63 as Size
        size63 = New System.Drawing.Size(5, 53)
        Me.Panel2.Size = size63
        Me.Panel2.TabIndex = 8
        Me.Panel6.Controls.Add(Me.lbProduct)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        dim point67 as Point
        point67 = New System.Drawing.Point(0, 4)
        Me.Panel6.Location = point67
        Me.Panel6.Name = "Panel6"
        dim size64 as Size
        size64 = New System.Drawing.Size(97, 53)
        Me.Panel6.Size = size64
        Me.Panel6.TabIndex = 0
        Me.lbProduct.BackColor = System.Drawing.Color.Transparent
        Me.lbProduct.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dim point68 as Point
        point68 = New System.Drawing.Point(9, 4)
        Me.lbProduct.Location = point68
        Me.lbProduct.Name = "lbProduct"
        dim size65 as Size
        size65 = New System.Drawing.Size(78, 45)
        Me.lbProduct.Size = size65
        Me.lbProduct.TabIndex = 11
        Me.lbProduct.Text = "Mã hàng (F9)"
        Me.lbProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.GroupDetail.ContentPadding.Top = 3
        Me.GroupDetail.Controls.Add(Me.chkNoFilterProduct)
        Me.GroupDetail.Controls.Add(Me.UltraTabControl2)
        Me.GroupDetail.Dock = System.Windows.Forms.DockStyle.Top
        dim point69 as Point
        point69 = New System.Drawing.Point(0, 51)
        Me.GroupDetail.Location = point69
        Me.GroupDetail.Name = "GroupDetail"
        dim size66 as Size
        size66 = New System.Drawing.Size(742, 155)
        Me.GroupDetail.Size = size66
        Me.GroupDetail.TabIndex = 0
        Me.chkNoFilterProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Appearance = Appearance15
        Me.chkNoFilterProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        dim point70 as Point
        point70 = New System.Drawing.Point(586, 4)
        Me.chkNoFilterProduct.Location = point70
        Me.chkNoFilterProduct.Name = "chkNoFilterProduct"
        dim size67 as Size
        size67 = New System.Drawing.Size(155, 19)
        Me.chkNoFilterProduct.Size = size67
        Me.chkNoFilterProduct.TabIndex = 1
        Me.chkNoFilterProduct.Text = "Không dùng DS hàng hóa"
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance16
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Top
        dim point71 as Point
        point71 = New System.Drawing.Point(1, 3)
        Me.UltraTabControl2.Location = point71
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        dim size68 as Size
        size68 = New System.Drawing.Size(740, 150)
        Me.UltraTabControl2.Size = size68
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl2.TabIndex = 0
        UltraTab1.Key = "001"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Đơn đặt hàng"
        UltraTab2.Key = "002"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Địa chỉ khác"
        UltraTab3.Key = "003"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Ghi chú"
        UltraTab4.Key = "004"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "Theo dõi"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        dim point72 as Point
        point72 = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Location = point72
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        dim size69 as Size
        size69 = New System.Drawing.Size(736, 127)
        Me.UltraTabSharedControlsPage2.Size = size69
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.[Flat]
        Me.CollapsibleSplitter1.ControlToHide = Me.GroupListProduct
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CollapsibleSplitter1.ExpandParentForm = False
        dim point73 as Point
        point73 = New System.Drawing.Point(742, 51)
        Me.CollapsibleSplitter1.Location = point73
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 35
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        Me.GroupListProduct.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.GroupListProduct.ContentPadding.Top = 3
        Me.GroupListProduct.Controls.Add(Me.GridProduct)
        Me.GroupListProduct.Controls.Add(Me.Panel13)
        Me.GroupListProduct.Controls.Add(Me.cboGroup)
        Me.GroupListProduct.Controls.Add(Me.Label2)
        Me.GroupListProduct.Dock = System.Windows.Forms.DockStyle.Right
        dim point74 as Point
        point74 = New System.Drawing.Point(750, 51)
        Me.GroupListProduct.Location = point74
        Me.GroupListProduct.Name = "GroupListProduct"
    End Sub

#End Region

End Class
