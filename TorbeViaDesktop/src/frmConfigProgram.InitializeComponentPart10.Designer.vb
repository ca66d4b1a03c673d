Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigProgram))
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance238 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand81 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance235 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance227 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1001 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1002 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance232 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1003 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance233 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1004 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance234 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1005 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance236 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab64 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab65 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab66 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab67 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab68 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab69 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab70 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab71 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab72 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance409 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance411 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance410 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.bntCreateForm.Location = New System.Drawing.Point(463, 71)
        Me.bntCreateForm.Name = "bntCreateForm"
        Me.bntCreateForm.Size = New System.Drawing.Size(88, 23)
        Me.bntCreateForm.TabIndex = 30
        Me.bntCreateForm.Text = "Tạo cấu hình"
        Me.bntCreateForm.UseVisualStyleBackColor = True
        '
        'btnViewPrint
        '
        Appearance157.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance157.BackColor2 = System.Drawing.Color.White
        Appearance157.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance157.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance157.FontData.BoldAsString = "True"
        Appearance157.ForeColor = System.Drawing.Color.Black
        Appearance157.Image = CType(resources.GetObject("Appearance157.Image"), Object)
        Me.btnViewPrint.Appearance = Appearance157
        Me.btnViewPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnViewPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance10.BackColor = System.Drawing.Color.Yellow
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnViewPrint.HotTrackAppearance = Appearance10
        Me.btnViewPrint.Location = New System.Drawing.Point(307, 98)
        Me.btnViewPrint.Name = "btnViewPrint"
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnViewPrint.PressedAppearance = Appearance11
        Me.btnViewPrint.Size = New System.Drawing.Size(87, 25)
        Me.btnViewPrint.TabIndex = 29
        Me.btnViewPrint.Text = "Xem mẫu"
        Me.btnViewPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnViewPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChView
        '
        Me.ChView.AutoSize = True
        Me.ChView.Checked = True
        Me.ChView.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChView.Location = New System.Drawing.Point(21, 150)
        Me.ChView.Name = "ChView"
        Me.ChView.Size = New System.Drawing.Size(207, 17)
        Me.ChView.TabIndex = 10
        Me.ChView.Text = "Xem nội dung trước khi in/ In trực tiếp"
        Me.ChView.UseVisualStyleBackColor = True
        '
        'txtQtyPrint
        '
        Me.txtQtyPrint.Location = New System.Drawing.Point(354, 71)
        Me.txtQtyPrint.MaxLength = 50
        Me.txtQtyPrint.Name = "txtQtyPrint"
        Me.txtQtyPrint.Size = New System.Drawing.Size(90, 21)
        Me.txtQtyPrint.TabIndex = 9
        Me.txtQtyPrint.Text = "1"
        Me.txtQtyPrint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblQtyPrint
        '
        Me.lblQtyPrint.AutoSize = True
        Me.lblQtyPrint.Location = New System.Drawing.Point(304, 75)
        Me.lblQtyPrint.Name = "lblQtyPrint"
        Me.lblQtyPrint.Size = New System.Drawing.Size(49, 13)
        Me.lblQtyPrint.TabIndex = 8
        Me.lblQtyPrint.Text = "Số liên in"
        '
        'chkChooseType
        '
        Me.chkChooseType.AutoSize = True
        Me.chkChooseType.Checked = True
        Me.chkChooseType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChooseType.Location = New System.Drawing.Point(307, 51)
        Me.chkChooseType.Name = "chkChooseType"
        Me.chkChooseType.Size = New System.Drawing.Size(148, 17)
        Me.chkChooseType.TabIndex = 7
        Me.chkChooseType.Text = "In mẫu tùy chọn / cố định"
        Me.chkChooseType.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(304, 25)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 13)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "Mẫu số"
        '
        'txtItem
        '
        Me.txtItem.Location = New System.Drawing.Point(354, 22)
        Me.txtItem.MaxLength = 1024
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Size = New System.Drawing.Size(152, 21)
        Me.txtItem.TabIndex = 6
        '
        'txtnChar
        '
        Me.txtnChar.Location = New System.Drawing.Point(125, 47)
        Me.txtnChar.MaxLength = 50
        Me.txtnChar.Name = "txtnChar"
        Me.txtnChar.Size = New System.Drawing.Size(100, 21)
        Me.txtnChar.TabIndex = 3
        Me.txtnChar.Text = "5"
        Me.txtnChar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChIsTax
        '
        Me.ChIsTax.AutoSize = True
        Me.ChIsTax.Location = New System.Drawing.Point(21, 127)
        Me.ChIsTax.Name = "ChIsTax"
        Me.ChIsTax.Size = New System.Drawing.Size(202, 17)
        Me.ChIsTax.TabIndex = 4
        Me.ChIsTax.Text = "Hàng xuất đã có thuế/ Chưa có thuế"
        Me.ChIsTax.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(18, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(84, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Ký hiệu hóa đơn"
        '
        'txtSymbol
        '
        Me.txtSymbol.Location = New System.Drawing.Point(125, 22)
        Me.txtSymbol.MaxLength = 50
        Me.txtSymbol.Name = "txtSymbol"
        Me.txtSymbol.Size = New System.Drawing.Size(154, 21)
        Me.txtSymbol.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(18, 50)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(89, 13)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Số ký tự hóa đơn"
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.Label71)
        Me.UltraTabPageControl21.Controls.Add(Me.cboOptVat)
        Me.UltraTabPageControl21.Controls.Add(Me.GridSohieuVNPT)
        Me.UltraTabPageControl21.Controls.Add(Me.ChHDDT)
        Me.UltraTabPageControl21.Controls.Add(Me.Label62)
        Me.UltraTabPageControl21.Controls.Add(Me.txtPWSV)
        Me.UltraTabPageControl21.Controls.Add(Me.Label63)
        Me.UltraTabPageControl21.Controls.Add(Me.txtUWSV)
        Me.UltraTabPageControl21.Controls.Add(Me.Label64)
        Me.UltraTabPageControl21.Controls.Add(Me.txtPwdAcc)
        Me.UltraTabPageControl21.Controls.Add(Me.Label65)
        Me.UltraTabPageControl21.Controls.Add(Me.txtAcc)
        Me.UltraTabPageControl21.Controls.Add(Me.txtLink3)
        Me.UltraTabPageControl21.Controls.Add(Me.Label66)
        Me.UltraTabPageControl21.Controls.Add(Me.txtLink2)
        Me.UltraTabPageControl21.Controls.Add(Me.Label67)
        Me.UltraTabPageControl21.Controls.Add(Me.txtLink1)
        Me.UltraTabPageControl21.Controls.Add(Me.Label68)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(896, 542)
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(347, 32)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(72, 13)
        Me.Label71.TabIndex = 52
        Me.Label71.Text = "Nhà cung cấp"
        '
        'cboOptVat
        '
        Me.cboOptVat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOptVat.FormattingEnabled = True
        Me.cboOptVat.Items.AddRange(New Object() {"VNPT", "Viettel", "Dramevia", "Hilo"})
        Me.cboOptVat.Location = New System.Drawing.Point(447, 27)
        Me.cboOptVat.Name = "cboOptVat"
        Me.cboOptVat.Size = New System.Drawing.Size(121, 21)
        Me.cboOptVat.TabIndex = 51
        '
        'GridSohieuVNPT
        '
        Appearance238.BackColor = System.Drawing.Color.White
        Me.GridSohieuVNPT.DisplayLayout.Appearance = Appearance238
        Me.GridSohieuVNPT.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand81.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand81.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance171.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand81.Override.RowAppearance = Appearance171
        Me.GridSohieuVNPT.DisplayLayout.BandsSerializer.Add(UltraGridBand81)
        Me.GridSohieuVNPT.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridSohieuVNPT.DisplayLayout.GroupByBox.Hidden = True
        Me.GridSohieuVNPT.DisplayLayout.InterBandSpacing = 10
        Me.GridSohieuVNPT.DisplayLayout.MaxColScrollRegions = 1
        Me.GridSohieuVNPT.DisplayLayout.MaxRowScrollRegions = 1
        Appearance167.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridSohieuVNPT.DisplayLayout.Override.ActiveCellAppearance = Appearance167
        Appearance86.BackColor = System.Drawing.Color.RoyalBlue
        Appearance86.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.FontData.BoldAsString = "True"
        Appearance86.ForeColor = System.Drawing.Color.White
        Me.GridSohieuVNPT.DisplayLayout.Override.ActiveRowAppearance = Appearance86
        Me.GridSohieuVNPT.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridSohieuVNPT.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridSohieuVNPT.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridSohieuVNPT.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance130.BackColor = System.Drawing.Color.Transparent
        Me.GridSohieuVNPT.DisplayLayout.Override.CardAreaAppearance = Appearance130
        Me.GridSohieuVNPT.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridSohieuVNPT.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridSohieuVNPT.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridSohieuVNPT.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridSohieuVNPT.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance138.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridSohieuVNPT.DisplayLayout.Override.FilterRowAppearance = Appearance138
        Me.GridSohieuVNPT.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance129.BackColor = System.Drawing.Color.AliceBlue
        Appearance129.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance129.FontData.BoldAsString = "True"
        Appearance129.TextHAlignAsString = "Left"
        Appearance129.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridSohieuVNPT.DisplayLayout.Override.HeaderAppearance = Appearance129
        Me.GridSohieuVNPT.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance139.BackColor = System.Drawing.Color.White
        Me.GridSohieuVNPT.DisplayLayout.Override.RowAlternateAppearance = Appearance139
        Appearance165.BackColor = System.Drawing.Color.AliceBlue
        Appearance165.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance165.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridSohieuVNPT.DisplayLayout.Override.RowSelectorAppearance = Appearance165
        Me.GridSohieuVNPT.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridSohieuVNPT.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridSohieuVNPT.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance166.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance166.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance166.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance166.ForeColor = System.Drawing.Color.Black
        Me.GridSohieuVNPT.DisplayLayout.Override.SelectedRowAppearance = Appearance166
        Me.GridSohieuVNPT.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridSohieuVNPT.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridSohieuVNPT.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridSohieuVNPT.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridSohieuVNPT.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridSohieuVNPT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridSohieuVNPT.Location = New System.Drawing.Point(44, 198)
        Me.GridSohieuVNPT.Name = "GridSohieuVNPT"
        Me.GridSohieuVNPT.Size = New System.Drawing.Size(741, 227)
        Me.GridSohieuVNPT.TabIndex = 50
        Me.GridSohieuVNPT.Text = "Ký hiệu hóa đơn"
        '
        'ChHDDT
        '
        Me.ChHDDT.AutoSize = True
        Me.ChHDDT.Checked = True
        Me.ChHDDT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChHDDT.Location = New System.Drawing.Point(152, 31)
        Me.ChHDDT.Name = "ChHDDT"
        Me.ChHDDT.Size = New System.Drawing.Size(145, 17)
        Me.ChHDDT.TabIndex = 49
        Me.ChHDDT.Text = "Sử dụng hóa đơn điện tử"
        Me.ChHDDT.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(602, 139)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(27, 13)
        Me.Label62.TabIndex = 48
        Me.Label62.Text = "Pwd"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPWSV
        '
        Me.txtPWSV.Location = New System.Drawing.Point(655, 136)
        Me.txtPWSV.MaxLength = 255
        Me.txtPWSV.Name = "txtPWSV"
        Me.txtPWSV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPWSV.Size = New System.Drawing.Size(113, 21)
        Me.txtPWSV.TabIndex = 47
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(444, 139)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(25, 13)
        Me.Label63.TabIndex = 46
        Me.Label63.Text = "UID"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUWSV
        '
        Me.txtUWSV.Location = New System.Drawing.Point(479, 136)
        Me.txtUWSV.MaxLength = 50
        Me.txtUWSV.Name = "txtUWSV"
        Me.txtUWSV.Size = New System.Drawing.Size(117, 21)
        Me.txtUWSV.TabIndex = 45
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(277, 139)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(46, 13)
        Me.Label64.TabIndex = 44
        Me.Label64.Text = "Pwd acc"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPwdAcc
        '
        Me.txtPwdAcc.Location = New System.Drawing.Point(330, 136)
        Me.txtPwdAcc.MaxLength = 255
        Me.txtPwdAcc.Name = "txtPwdAcc"
        Me.txtPwdAcc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwdAcc.Size = New System.Drawing.Size(113, 21)
        Me.txtPwdAcc.TabIndex = 43
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(74, 139)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 13)
        Me.Label65.TabIndex = 42
        Me.Label65.Text = "Acc"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAcc
        '
        Me.txtAcc.Location = New System.Drawing.Point(154, 136)
        Me.txtAcc.MaxLength = 50
        Me.txtAcc.Name = "txtAcc"
        Me.txtAcc.Size = New System.Drawing.Size(117, 21)
        Me.txtAcc.TabIndex = 41
        '
        'txtLink3
        '
        Me.txtLink3.Location = New System.Drawing.Point(152, 108)
        Me.txtLink3.Name = "txtLink3"
        Me.txtLink3.Size = New System.Drawing.Size(616, 21)
        Me.txtLink3.TabIndex = 40
        Me.txtLink3.Text = "https://einvoice-demo.example/PortalService.asmx"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(36, 111)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(70, 13)
        Me.Label66.TabIndex = 39
        Me.Label66.Text = "PortalService"
        '
        'txtLink2
        '
        Me.txtLink2.Location = New System.Drawing.Point(152, 81)
        Me.txtLink2.Name = "txtLink2"
        Me.txtLink2.Size = New System.Drawing.Size(616, 21)
        Me.txtLink2.TabIndex = 38
        Me.txtLink2.Text = "https://einvoice-demo.example/PublishService.asmx"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(36, 84)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(75, 13)
        Me.Label67.TabIndex = 37
        Me.Label67.Text = "PublishService"
        '
        'txtLink1
        '
        Me.txtLink1.Location = New System.Drawing.Point(152, 54)
        Me.txtLink1.Name = "txtLink1"
        Me.txtLink1.Size = New System.Drawing.Size(616, 21)
        Me.txtLink1.TabIndex = 36
        Me.txtLink1.Text = "https://einvoice-demo.example/BusinessService.asmx"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(36, 57)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(83, 13)
        Me.Label68.TabIndex = 35
        Me.Label68.Text = "BusinessService"
        '
        'ctMenuGrid
        '
        Me.ctMenuGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddIndex, Me.T_DelIndex})
        Me.ctMenuGrid.Name = "ctMenuGrid"
        Me.ctMenuGrid.Size = New System.Drawing.Size(151, 48)
        '
        'T_AddIndex
        '
        Me.T_AddIndex.ForeColor = System.Drawing.Color.Navy
        Me.T_AddIndex.Name = "T_AddIndex"
        Me.T_AddIndex.Size = New System.Drawing.Size(150, 22)
        Me.T_AddIndex.Text = "Thêm chỉ mục"
        '
        'T_DelIndex
        '
        Me.T_DelIndex.ForeColor = System.Drawing.Color.Navy
        Me.T_DelIndex.Name = "T_DelIndex"
        Me.T_DelIndex.Size = New System.Drawing.Size(150, 22)
        Me.T_DelIndex.Text = "Xóa chỉ mục"
        '
        'UltraLabel1
        '
        Appearance235.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance235.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance235.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance235.FontData.BoldAsString = "True"
        Appearance235.FontData.SizeInPoints = 14.0!
        Appearance235.Image = CType(resources.GetObject("Appearance235.Image"), Object)
        Appearance235.TextHAlignAsString = "Left"
        Appearance235.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance235
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(900, 38)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "CẤU HÌNH CHƯƠNG TRÌNH"
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.PanelDetail
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool9, ButtonTool5, ButtonTool3, ButtonTool7, ButtonTool4, ButtonTool1})
        UltraToolbar4.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar4})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance227.Image = CType(resources.GetObject("Appearance236.Image"), Object)
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance227
        ButtonTool6.SharedProps.Caption = "Đầu"
        ButtonTool6.SharedProps.Visible = False
        Appearance228.Image = CType(resources.GetObject("Appearance237.Image"), Object)
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance228
        ButtonTool8.SharedProps.Caption = "Trước"
        ButtonTool8.SharedProps.Visible = False
        Appearance229.Image = CType(resources.GetObject("Appearance238.Image"), Object)
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance229
        ButtonTool10.SharedProps.Caption = "Sau"
        ButtonTool10.SharedProps.Visible = False
        Appearance230.Image = CType(resources.GetObject("Appearance239.Image"), Object)
        ButtonTool1001.SharedProps.AppearancesSmall.Appearance = Appearance230
        ButtonTool1001.SharedProps.Caption = "Cuối"
        ButtonTool1001.SharedProps.Visible = False
        Appearance232.FontData.BoldAsString = "True"
        Appearance232.Image = CType(resources.GetObject("Appearance240.Image"), Object)
        Appearance232.TextHAlignAsString = "Left"
        ButtonTool1002.SharedProps.AppearancesSmall.Appearance = Appearance232
        ButtonTool1002.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool1002.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance233.FontData.BoldAsString = "True"
        Appearance233.Image = CType(resources.GetObject("Appearance241.Image"), Object)
        Appearance233.TextHAlignAsString = "Left"
        ButtonTool1003.SharedProps.AppearancesSmall.Appearance = Appearance233
        ButtonTool1003.SharedProps.Caption = "Lưu(F2)"
        ButtonTool1003.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool1003.SharedProps.ToolTipText = "F2"
        Appearance234.FontData.BoldAsString = "True"
        Appearance234.Image = CType(resources.GetObject("Appearance242.Image"), Object)
        Appearance234.TextHAlignAsString = "Left"
        ButtonTool1004.SharedProps.AppearancesSmall.Appearance = Appearance234
        ButtonTool1004.SharedProps.Caption = "Thoát (ESC)"
        ButtonTool1004.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool1004.SharedProps.ToolTipText = "Esc"
        Appearance236.FontData.BoldAsString = "True"
        Appearance236.Image = CType(resources.GetObject("Appearance243.Image"), Object)
        Appearance236.TextHAlignAsString = "Left"
        ButtonTool1005.SharedProps.AppearancesSmall.Appearance = Appearance236
        ButtonTool1005.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool1005.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool1005.SharedProps.ToolTipText = "Ctrl+H"
        ButtonTool1005.SharedProps.Visible = False
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool8, ButtonTool10, ButtonTool1001, ButtonTool1002, ButtonTool1003, ButtonTool1004, ButtonTool1005})
        '
        'PanelDetail
        '
        Me.PanelDetail.Controls.Add(Me.TabControl)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Left)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Right)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Top)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Bottom)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 38)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(900, 591)
        Me.PanelDetail.TabIndex = 13
        '
        'TabControl
        '
        Appearance249.BackColor = System.Drawing.Color.Transparent
        Me.TabControl.Appearance = Appearance249
        Me.TabControl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl15)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl19)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl20)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl21)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl22)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 26)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl.Size = New System.Drawing.Size(900, 565)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabControl.TabIndex = 0
        UltraTab64.Key = "001"
        UltraTab64.TabPage = Me.UltraTabPageControl1
        UltraTab64.Text = "Cấu hình chung"
        UltraTab65.Key = "002"
        UltraTab65.TabPage = Me.UltraTabPageControl2
        UltraTab65.Text = "Cấu hình mã"
        UltraTab66.Key = "003"
        UltraTab66.TabPage = Me.UltraTabPageControl3
        UltraTab66.Text = "Qui định khác"
        UltraTab67.Key = "004"
        UltraTab67.TabPage = Me.UltraTabPageControl4
        UltraTab67.Text = "Cấu hình hiển thị"
        UltraTab68.Key = "005"
        UltraTab68.TabPage = Me.UltraTabPageControl15
        UltraTab68.Text = "Cấu hình in barcode"
        UltraTab69.Key = "HQ"
        UltraTab69.TabPage = Me.UltraTabPageControl19
        UltraTab69.Text = "Cấu hình HQ"
        UltraTab70.Key = "Tax"
        UltraTab70.TabPage = Me.UltraTabPageControl20
        UltraTab70.Text = "Cấu hình hóa đơn"
        UltraTab71.Key = "VNPT"
        UltraTab71.TabPage = Me.UltraTabPageControl21
        UltraTab71.Text = "Cấu hình HDĐT"
        UltraTab72.Key = "Format"
        UltraTab72.TabPage = Me.UltraTabPageControl22
        UltraTab72.Text = "Số thập phân"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab64, UltraTab65, UltraTab66, UltraTab67, UltraTab68, UltraTab69, UltraTab70, UltraTab71, UltraTab72})
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(896, 542)
        '
        '_PanelDetail_Toolbars_Dock_Area_Left
        '
        Me._PanelDetail_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelDetail_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Left.Name = "_PanelDetail_Toolbars_Dock_Area_Left"
        Me._PanelDetail_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 565)
        Me._PanelDetail_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        '_PanelDetail_Toolbars_Dock_Area_Right
        '
        Me._PanelDetail_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelDetail_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(900, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Right.Name = "_PanelDetail_Toolbars_Dock_Area_Right"
        Me._PanelDetail_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 565)
        Me._PanelDetail_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_PanelDetail_Toolbars_Dock_Area_Top
        '
        Me._PanelDetail_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelDetail_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PanelDetail_Toolbars_Dock_Area_Top.Name = "_PanelDetail_Toolbars_Dock_Area_Top"
        Me._PanelDetail_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(900, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_PanelDetail_Toolbars_Dock_Area_Bottom
        '
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 591)
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Name = "_PanelDetail_Toolbars_Dock_Area_Bottom"
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(900, 0)
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(629, 387)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraGroupBox9)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel5.Size = New System.Drawing.Size(629, 387)
        Me.Panel5.TabIndex = 7
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox9.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(609, 367)
        Me.UltraGroupBox9.TabIndex = 5
        Me.UltraGroupBox9.Text = "Tùy chọn màn hình danh mục mặc định"
        '
        'UltraButton1
        '
        Appearance409.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance409.BackColor2 = System.Drawing.Color.White
        Appearance409.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance409.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance409.FontData.BoldAsString = "True"
        Appearance409.ForeColor = System.Drawing.Color.Black
        Me.UltraButton1.Appearance = Appearance409
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton1.Enabled = False
        Me.UltraButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance411.BackColor = System.Drawing.Color.Yellow
        Appearance411.BackColor2 = System.Drawing.Color.White
        Appearance411.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.UltraButton1.HotTrackAppearance = Appearance411
        Me.UltraButton1.Location = New System.Drawing.Point(543, 57)
        Me.UltraButton1.Name = "UltraButton1"
        Appearance410.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance410.BackColor2 = System.Drawing.Color.White
        Appearance410.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraButton1.PressedAppearance = Appearance410
        Me.UltraButton1.Size = New System.Drawing.Size(69, 25)
        Me.UltraButton1.TabIndex = 27
        Me.UltraButton1.Text = "Kiểm tra"
        Me.UltraButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(9, 12)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox1.Size = New System.Drawing.Size(147, 17)
        Me.CheckBox1.TabIndex = 20
        Me.CheckBox1.Text = "Phát sinh tự động/ không"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(456, 63)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 13)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "Prefix(nhóm)"
        Me.Label19.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(15, 38)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    End Sub

End Class
