Partial Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'GridUnitPrice
        '
        Me.GridUnitPrice.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridUnitPrice.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.GridUnitPrice.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Me.GridUnitPrice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridUnitPrice.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridUnitPrice.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.FilterUIProvider
        Me.GridUnitPrice.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.GridUnitPrice.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridUnitPrice.DisplayLayout.Override.FilterRowAppearance = Appearance2
        Me.GridUnitPrice.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance3.BackColor = System.Drawing.Color.AliceBlue
        Appearance3.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridUnitPrice.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.GridUnitPrice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance4.BackColor = System.Drawing.Color.AliceBlue
        Me.GridUnitPrice.DisplayLayout.Override.RowAlternateAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.AliceBlue
        Appearance5.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnitPrice.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Me.GridUnitPrice.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridUnitPrice.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.GridUnitPrice.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Me.GridUnitPrice.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridUnitPrice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridUnitPrice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridUnitPrice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridUnitPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUnitPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnitPrice.Location = New System.Drawing.Point(3, 17)
        Me.GridUnitPrice.Name = "GridUnitPrice"
        Me.GridUnitPrice.Size = New System.Drawing.Size(775, 58)
        Me.GridUnitPrice.TabIndex = 28
        '
        'ctMenuUnitPrice
        '
        Me.ctMenuUnitPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenuUnitPrice.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddP, Me.T_EditP, Me.T_DeleteP})
        Me.ctMenuUnitPrice.Name = "ContextMenuStrip1"
        Me.ctMenuUnitPrice.Size = New System.Drawing.Size(124, 70)
        '
        'T_AddP
        '
        Me.T_AddP.ForeColor = System.Drawing.Color.Navy
        Me.T_AddP.Image = My.Resources.Resources.document_new
        Me.T_AddP.Name = "T_AddP"
        Me.T_AddP.Size = New System.Drawing.Size(123, 22)
        Me.T_AddP.Text = "Thêm mới"
        '
        'T_EditP
        '
        Me.T_EditP.ForeColor = System.Drawing.Color.Navy
        Me.T_EditP.Image = My.Resources.Resources.edit2
        Me.T_EditP.Name = "T_EditP"
        Me.T_EditP.Size = New System.Drawing.Size(123, 22)
        Me.T_EditP.Text = "Hiệu chỉnh"
        Me.T_EditP.Visible = False
        '
        'T_DeleteP
        '
        Me.T_DeleteP.ForeColor = System.Drawing.Color.Navy
        Me.T_DeleteP.Image = My.Resources.Resources.delete1
        Me.T_DeleteP.Name = "T_DeleteP"
        Me.T_DeleteP.Size = New System.Drawing.Size(123, 22)
        Me.T_DeleteP.Text = "Xóa"
        Me.T_DeleteP.Visible = False
        '
        'Group_Unit
        '
        Appearance7.FontData.BoldAsString = "True"
        Me.Group_Unit.Appearance = Appearance7
        Me.Group_Unit.Controls.Add(Me.GridUnit)
        Me.Group_Unit.Dock = System.Windows.Forms.DockStyle.Top
        Me.Group_Unit.Location = New System.Drawing.Point(0, 0)
        Me.Group_Unit.Name = "Group_Unit"
        Me.Group_Unit.Size = New System.Drawing.Size(781, 185)
        Me.Group_Unit.TabIndex = 33
        Me.Group_Unit.Text = "Danh sách đơn vị phụ"
        '
        'GridUnit
        '
        Me.GridUnit.ContextMenuStrip = Me.ctMenuUnit
        Appearance8.BackColor = System.Drawing.Color.White
        Me.GridUnit.DisplayLayout.Appearance = Appearance8
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance9
        Me.GridUnit.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridUnit.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridUnit.DisplayLayout.GroupByBox.Hidden = True
        Me.GridUnit.DisplayLayout.InterBandSpacing = 10
        Me.GridUnit.DisplayLayout.MaxColScrollRegions = 1
        Me.GridUnit.DisplayLayout.MaxRowScrollRegions = 1
        Appearance10.BackColor = System.Drawing.Color.RoyalBlue
        Appearance10.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.GridUnit.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.GridUnit.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridUnit.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.GridUnit.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Me.GridUnit.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridUnit.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridUnit.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.FilterUIProvider
        Me.GridUnit.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.GridUnit.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridUnit.DisplayLayout.Override.FilterRowAppearance = Appearance12
        Me.GridUnit.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance13.BackColor = System.Drawing.Color.AliceBlue
        Appearance13.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.GridUnit.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance14.BackColor = System.Drawing.Color.AliceBlue
        Me.GridUnit.DisplayLayout.Override.RowAlternateAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.AliceBlue
        Appearance15.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.RowSelectorAppearance = Appearance15
        Me.GridUnit.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridUnit.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.GridUnit.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.GridUnit.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridUnit.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridUnit.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridUnit.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(3, 17)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(775, 165)
        Me.GridUnit.TabIndex = 28
        '
        'ctMenuUnit
        '
        Me.ctMenuUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenuUnit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_DEL})
        Me.ctMenuUnit.Name = "ContextMenuStrip1"
        Me.ctMenuUnit.Size = New System.Drawing.Size(124, 70)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = ""
        Me.T_Add.Size = New System.Drawing.Size(123, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = My.Resources.Resources.edit2
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = ""
        Me.T_Edit.Size = New System.Drawing.Size(123, 22)
        Me.T_Edit.Text = "Hiệu chỉnh"
        '
        'T_DEL
        '
        Me.T_DEL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.delete1
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = ""
        Me.T_DEL.Size = New System.Drawing.Size(123, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(781, 524)
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance17.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox8.ContentAreaAppearance = Appearance17
        Me.UltraGroupBox8.Controls.Add(Me.Panel1)
        Me.UltraGroupBox8.Controls.Add(Me.GridColor)
        Me.UltraGroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox8.Location = New System.Drawing.Point(5, 5)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(771, 514)
        Me.UltraGroupBox8.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtNoteCL)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.txtPriceSaleCL)
        Me.Panel1.Controls.Add(Me.txtPriceBuyCL)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.cboMauSac)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(767, 91)
        Me.Panel1.TabIndex = 30
        '
        'txtNoteCL
        '
        Me.txtNoteCL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoteCL.Location = New System.Drawing.Point(80, 40)
        Me.txtNoteCL.MaxLength = 1024
        Me.txtNoteCL.Multiline = True
        Me.txtNoteCL.Name = "txtNoteCL"
        Me.txtNoteCL.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteCL.Size = New System.Drawing.Size(600, 40)
        Me.txtNoteCL.TabIndex = 11
        '
        'btnAdd
        '
        Appearance18.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance18.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.Image = My.Resources.Resources.down
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance18
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.CaptionAreaInPopupToolWindows
        Appearance19.BackColor = System.Drawing.Color.Yellow
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnAdd.HotTrackAppearance = Appearance19
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAdd.Location = New System.Drawing.Point(686, 12)
        Me.btnAdd.Name = "btnAdd"
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnAdd.PressedAppearance = Appearance20
        Me.btnAdd.Size = New System.Drawing.Size(65, 68)
        Me.btnAdd.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Thêm vào danh sách hàng bán")
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPriceSaleCL
        '
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.txtPriceSaleCL.Appearance = Appearance21
        Me.txtPriceSaleCL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriceSaleCL.Location = New System.Drawing.Point(530, 12)
        Me.txtPriceSaleCL.MaxLength = 15
        Me.txtPriceSaleCL.Name = "txtPriceSaleCL"
        Me.txtPriceSaleCL.Size = New System.Drawing.Size(150, 22)
        Me.txtPriceSaleCL.TabIndex = 9
        Me.txtPriceSaleCL.Text = "0"
        '
        'txtPriceBuyCL
        '
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.txtPriceBuyCL.Appearance = Appearance22
        Me.txtPriceBuyCL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriceBuyCL.Location = New System.Drawing.Point(302, 12)
        Me.txtPriceBuyCL.MaxLength = 15
        Me.txtPriceBuyCL.Name = "txtPriceBuyCL"
        Me.txtPriceBuyCL.Size = New System.Drawing.Size(150, 22)
        Me.txtPriceBuyCL.TabIndex = 9
        Me.txtPriceBuyCL.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(457, 14)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 13)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "Đơn giá bán"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(28, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(42, 13)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "Ghi chú"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(28, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(46, 13)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Màu sắc"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(229, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Đơn giá mua"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMauSac
        '
        Appearance23.FontData.BoldAsString = "True"
        Me.cboMauSac.Appearance = Appearance23
        Me.cboMauSac.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboMauSac.DisplayLayout.Appearance = Appearance24
        Me.cboMauSac.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboMauSac.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboMauSac.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMauSac.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMauSac.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMauSac.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.cboMauSac.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMauSac.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.cboMauSac.DisplayLayout.MaxColScrollRegions = 1
        Me.cboMauSac.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMauSac.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboMauSac.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.cboMauSac.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboMauSac.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.cboMauSac.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboMauSac.DisplayLayout.Override.CellAppearance = Appearance31
        Me.cboMauSac.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cboMauSac.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMauSac.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Appearance33.TextHAlignAsString = "Left"
        Me.cboMauSac.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.cboMauSac.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboMauSac.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.cboMauSac.DisplayLayout.Override.RowAppearance = Appearance34
        Me.cboMauSac.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboMauSac.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.cboMauSac.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboMauSac.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboMauSac.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboMauSac.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboMauSac.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboMauSac.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMauSac.Location = New System.Drawing.Point(80, 11)
        Me.cboMauSac.Name = "cboMauSac"
        Me.cboMauSac.Size = New System.Drawing.Size(143, 23)
        Me.cboMauSac.TabIndex = 7
        '
        'GridColor
        '
        Me.GridColor.ContextMenuStrip = Me.ctMenuUnit
        Appearance36.BackColor = System.Drawing.Color.White
        Me.GridColor.DisplayLayout.Appearance = Appearance36
        Me.GridColor.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance37
        Me.GridColor.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridColor.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridColor.DisplayLayout.GroupByBox.Hidden = True
        Me.GridColor.DisplayLayout.InterBandSpacing = 10
        Me.GridColor.DisplayLayout.MaxColScrollRegions = 1
        Me.GridColor.DisplayLayout.MaxRowScrollRegions = 1
        Appearance38.BackColor = System.Drawing.Color.RoyalBlue
        Appearance38.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.White
        Me.GridColor.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.GridColor.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridColor.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridColor.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridColor.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Me.GridColor.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Me.GridColor.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridColor.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridColor.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.FilterUIProvider
        Me.GridColor.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.GridColor.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColor.DisplayLayout.Override.FilterRowAppearance = Appearance40
        Me.GridColor.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance41.BackColor = System.Drawing.Color.AliceBlue
        Appearance41.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridColor.DisplayLayout.Override.HeaderAppearance = Appearance41
        Me.GridColor.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance42.BackColor = System.Drawing.Color.AliceBlue
        Me.GridColor.DisplayLayout.Override.RowAlternateAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.AliceBlue
        Appearance43.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridColor.DisplayLayout.Override.RowSelectorAppearance = Appearance43
        Me.GridColor.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridColor.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.GridColor.DisplayLayout.Override.SelectedRowAppearance = Appearance44
        Me.GridColor.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridColor.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridColor.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridColor.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridColor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColor.Location = New System.Drawing.Point(2, 97)
        Me.GridColor.Name = "GridColor"
        Me.GridColor.Size = New System.Drawing.Size(767, 415)
        Me.GridColor.TabIndex = 29
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(781, 524)
        '
        'UltraGroupBox2
        '
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance45
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular
        Appearance46.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance46
        Me.UltraGroupBox2.Controls.Add(Me.GridProductStock)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(781, 524)
        Me.UltraGroupBox2.TabIndex = 30
        Me.UltraGroupBox2.Text = "Danh sách hàng tồn hiện tại theo từng kho"
        '
        'GridProductStock
        '
        Appearance47.BackColor = System.Drawing.Color.White
        Me.GridProductStock.DisplayLayout.Appearance = Appearance47
        Me.GridProductStock.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance48.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance48
        Me.GridProductStock.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridProductStock.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProductStock.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProductStock.DisplayLayout.InterBandSpacing = 10
        Me.GridProductStock.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProductStock.DisplayLayout.MaxRowScrollRegions = 1
        Appearance49.BackColor = System.Drawing.Color.RoyalBlue
        Appearance49.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.White
        Me.GridProductStock.DisplayLayout.Override.ActiveRowAppearance = Appearance49
        Me.GridProductStock.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProductStock.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Me.GridProductStock.DisplayLayout.Override.CardAreaAppearance = Appearance50
        Me.GridProductStock.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProductStock.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridProductStock.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.FilterUIProvider
        Me.GridProductStock.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.GridProductStock.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProductStock.DisplayLayout.Override.FilterRowAppearance = Appearance51
        Me.GridProductStock.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance52.BackColor = System.Drawing.Color.AliceBlue
        Appearance52.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.TextHAlignAsString = "Left"
        Appearance52.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridProductStock.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.GridProductStock.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance53.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProductStock.DisplayLayout.Override.RowAlternateAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.AliceBlue
        Appearance54.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProductStock.DisplayLayout.Override.RowSelectorAppearance = Appearance54
        Me.GridProductStock.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProductStock.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.ForeColor = System.Drawing.Color.Black
        Me.GridProductStock.DisplayLayout.Override.SelectedRowAppearance = Appearance55
        Me.GridProductStock.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProductStock.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProductStock.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProductStock.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProductStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProductStock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridProductStock.Location = New System.Drawing.Point(1, 21)
        Me.GridProductStock.Name = "GridProductStock"
        Me.GridProductStock.Size = New System.Drawing.Size(779, 502)
        Me.GridProductStock.TabIndex = 28
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox9)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(781, 524)
        '
        'UltraGroupBox7
        '
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox7.Appearance = Appearance56
        Me.UltraGroupBox7.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular
        Appearance57.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox7.ContentAreaAppearance = Appearance57
        Me.UltraGroupBox7.Controls.Add(Me.GridOrder)
        Me.UltraGroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox7.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox7.Location = New System.Drawing.Point(0, 252)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(781, 272)
        Me.UltraGroupBox7.TabIndex = 34
        Me.UltraGroupBox7.Text = "Danh sách xuất gần nhất"
    End Sub

End Class
