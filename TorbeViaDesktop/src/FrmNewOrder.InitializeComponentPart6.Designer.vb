Partial Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim Appearance436 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance437 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance438 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance439 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance440 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance441 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance442 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance822 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance460 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance824 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance458 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _CboStore_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim btnFirst As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim btnPre As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim btnNext As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim btnLast As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim btnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim btnSaveClose As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim btnSave As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim btnSaveandPrint As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveandPrint")
        Dim In_an As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("In_an")
        Dim bntScanDH As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntScanDH")
        Dim btnCreateFrom As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("btnCreateFrom")
        Dim btnExit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim lblOption As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblOption")
        Dim cboCurrentLayout As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboCurrentLayout")
        Dim bntVAT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntVAT")
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance436.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance436
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance437.FontData.BoldAsString = "True"
        Appearance437.FontData.SizeInPoints = 14.0!
        Me.GridProduct.DisplayLayout.Override.FilterCellAppearance = Appearance437
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance438.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance438
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance439.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance439.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance439.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance439.FontData.BoldAsString = "True"
        Appearance439.TextHAlignAsString = "Left"
        Appearance439.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance439
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance440.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance440
        Appearance441.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance441.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance441.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance441
        Me.GridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance442.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance442.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance442.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance442.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance442
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Location = New System.Drawing.Point(0, 0)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(213, 357)
        Me.GridProduct.TabIndex = 2
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.RCodeName)
        Me.Panel14.Controls.Add(Me.RProductName)
        Me.Panel14.Controls.Add(Me.RProductID)
        Me.Panel14.Location = New System.Drawing.Point(80, 220)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(48, 25)
        Me.Panel14.TabIndex = 3
        Me.Panel14.Visible = False
        '
        'RCodeName
        '
        Me.RCodeName.BackColor = System.Drawing.Color.Transparent
        Me.RCodeName.Checked = True
        Me.RCodeName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCodeName.Location = New System.Drawing.Point(92, 0)
        Me.RCodeName.Name = "RCodeName"
        Me.RCodeName.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.RCodeName.Size = New System.Drawing.Size(83, 25)
        Me.RCodeName.TabIndex = 2
        Me.RCodeName.TabStop = True
        Me.RCodeName.Text = "Mã + Tên"
        Me.RCodeName.UseVisualStyleBackColor = False
        '
        'RProductName
        '
        Me.RProductName.AutoSize = True
        Me.RProductName.BackColor = System.Drawing.Color.Transparent
        Me.RProductName.Dock = System.Windows.Forms.DockStyle.Left
        Me.RProductName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RProductName.Location = New System.Drawing.Point(44, 0)
        Me.RProductName.Name = "RProductName"
        Me.RProductName.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.RProductName.Size = New System.Drawing.Size(48, 25)
        Me.RProductName.TabIndex = 1
        Me.RProductName.Text = "Tên"
        Me.RProductName.UseVisualStyleBackColor = False
        '
        'RProductID
        '
        Me.RProductID.AutoSize = True
        Me.RProductID.BackColor = System.Drawing.Color.Transparent
        Me.RProductID.Dock = System.Windows.Forms.DockStyle.Left
        Me.RProductID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RProductID.Location = New System.Drawing.Point(0, 0)
        Me.RProductID.Name = "RProductID"
        Me.RProductID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.RProductID.Size = New System.Drawing.Size(44, 25)
        Me.RProductID.TabIndex = 0
        Me.RProductID.Text = "Mã"
        Me.RProductID.UseVisualStyleBackColor = False
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Ch2)
        Me.Panel19.Controls.Add(Me.ckViewImage)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel19.Location = New System.Drawing.Point(0, 357)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(213, 24)
        Me.Panel19.TabIndex = 3
        '
        'Ch2
        '
        Me.Ch2.AutoSize = True
        Me.Ch2.Location = New System.Drawing.Point(109, 3)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(93, 17)
        Me.Ch2.TabIndex = 40
        Me.Ch2.Text = "Tìm mã và tên"
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'ckViewImage
        '
        Me.ckViewImage.Location = New System.Drawing.Point(8, 1)
        Me.ckViewImage.Name = "ckViewImage"
        Me.ckViewImage.Size = New System.Drawing.Size(103, 20)
        Me.ckViewImage.TabIndex = 39
        Me.ckViewImage.Text = "Xem hình ảnh"
        '
        'pnImage
        '
        Me.pnImage.Controls.Add(Me.pic1)
        Me.pnImage.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnImage.Location = New System.Drawing.Point(1, 498)
        Me.pnImage.Name = "pnImage"
        Me.pnImage.Size = New System.Drawing.Size(213, 123)
        Me.pnImage.TabIndex = 6
        '
        'pic1
        '
        Appearance822.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance822.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.pic1.Appearance = Appearance822
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 0)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(213, 123)
        Me.pic1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.pic1, "Click phải chọn hình")
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txtFind2)
        Me.Panel13.Controls.Add(Me.txtFind1)
        Me.Panel13.Controls.Add(Me.Label2)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(1, 91)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(213, 26)
        Me.Panel13.TabIndex = 5
        '
        'txtFind2
        '
        Me.txtFind2.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFind2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind2.Location = New System.Drawing.Point(128, 0)
        Me.txtFind2.MaxLength = 500
        Me.txtFind2.Name = "txtFind2"
        Me.txtFind2.Size = New System.Drawing.Size(85, 25)
        Me.txtFind2.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtFind2, "Tim kiem nhanh")
        Me.txtFind2.Visible = False
        '
        'txtFind1
        '
        Me.txtFind1.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtFind1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind1.Location = New System.Drawing.Point(40, 0)
        Me.txtFind1.MaxLength = 500
        Me.txtFind1.Name = "txtFind1"
        Me.txtFind1.Size = New System.Drawing.Size(88, 25)
        Me.txtFind1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtFind1, "Tim kiem nhanh")
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 26)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "CtrF"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroup
        '
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1159.BackColor = System.Drawing.SystemColors.Window
        Appearance1159.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance1159
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1160.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1160.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1160.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1160.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance1160
        Appearance1161.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1161
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1162.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance1162.BackColor2 = System.Drawing.SystemColors.Control
        Appearance1162.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1162.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance1162
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance1163.BackColor = System.Drawing.SystemColors.Window
        Appearance1163.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance1163
        Appearance1164.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1164.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance1164
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance1165.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance1165
        Appearance1166.BorderColor = System.Drawing.Color.Silver
        Appearance1166.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance1166
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance1167.BackColor = System.Drawing.SystemColors.Control
        Appearance1167.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1167.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1167.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1167.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance1167
        Appearance1168.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance1168
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1169.BackColor = System.Drawing.SystemColors.Window
        Appearance1169.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance1169
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1170.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance1170
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboGroup.Location = New System.Drawing.Point(1, 68)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(213, 23)
        Me.cboGroup.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(1, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Nhóm hàng"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStore
        '
        Me.cboStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1171.BackColor = System.Drawing.SystemColors.Window
        Appearance1171.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore.DisplayLayout.Appearance = Appearance1171
        Me.cboStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboStore.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1172.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1172.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1172.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1172.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.GroupByBox.Appearance = Appearance1172
        Appearance1173.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1173
        Me.cboStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1174.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance1174.BackColor2 = System.Drawing.SystemColors.Control
        Appearance1174.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1174.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance1174
        Me.cboStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance1175.BackColor = System.Drawing.SystemColors.Window
        Appearance1175.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore.DisplayLayout.Override.ActiveCellAppearance = Appearance1175
        Appearance1176.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1176.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore.DisplayLayout.Override.ActiveRowAppearance = Appearance1176
        Me.cboStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance1177.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.CardAreaAppearance = Appearance1177
        Appearance1178.BorderColor = System.Drawing.Color.Silver
        Appearance1178.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore.DisplayLayout.Override.CellAppearance = Appearance1178
        Me.cboStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStore.DisplayLayout.Override.CellPadding = 0
        Appearance1179.BackColor = System.Drawing.SystemColors.Control
        Appearance1179.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1179.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1179.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1179.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.GroupByRowAppearance = Appearance1179
        Appearance1180.TextHAlignAsString = "Left"
        Me.cboStore.DisplayLayout.Override.HeaderAppearance = Appearance1180
        Me.cboStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1181.BackColor = System.Drawing.SystemColors.Window
        Appearance1181.BorderColor = System.Drawing.Color.Silver
        Me.cboStore.DisplayLayout.Override.RowAppearance = Appearance1181
        Me.cboStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1182.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance1182
        Me.cboStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboStore.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStore.Location = New System.Drawing.Point(1, 30)
        Me.cboStore.Name = "cboStore"
        Me.cboStore.Size = New System.Drawing.Size(213, 23)
        Me.cboStore.TabIndex = 0
        '
        'lbStore
        '
        Me.lbStore.BackColor = System.Drawing.Color.Transparent
        Me.lbStore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbStore.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbStore.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStore.ForeColor = System.Drawing.Color.Blue
        Me.lbStore.Location = New System.Drawing.Point(1, 3)
        Me.lbStore.Name = "lbStore"
        Me.lbStore.Size = New System.Drawing.Size(213, 27)
        Me.lbStore.TabIndex = 0
        Me.lbStore.Text = "Kho hàng"
        Me.lbStore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBottom1)
        Me.Panel2.Controls.Add(Me.GroupBottom2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 650)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1109, 22)
        Me.Panel2.TabIndex = 4
        '
        'GroupBottom1
        '
        Me.GroupBottom1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.GroupBottom1.Controls.Add(Me.lblPriceNearest)
        Me.GroupBottom1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBottom1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOnBorder
        Me.GroupBottom1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBottom1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBottom1.Name = "GroupBottom1"
        Me.GroupBottom1.Size = New System.Drawing.Size(886, 22)
        Me.GroupBottom1.TabIndex = 0
        Me.GroupBottom1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblPriceNearest
        '
        Appearance460.ForeColor = System.Drawing.Color.Red
        Appearance460.TextHAlignAsString = "Right"
        Appearance460.TextVAlignAsString = "Middle"
        Me.lblPriceNearest.Appearance = Appearance460
        Me.lblPriceNearest.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriceNearest.Location = New System.Drawing.Point(254, 0)
        Me.lblPriceNearest.Name = "lblPriceNearest"
        Me.lblPriceNearest.Size = New System.Drawing.Size(482, 22)
        Me.lblPriceNearest.TabIndex = 0
        Me.lblPriceNearest.Text = "UltraLabel1"
        '
        'GroupBottom2
        '
        Appearance824.ForeColor = System.Drawing.Color.Red
        Appearance824.TextHAlignAsString = "Right"
        Appearance824.TextVAlignAsString = "Middle"
        Me.GroupBottom2.Appearance = Appearance824
        Me.GroupBottom2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.GroupBottom2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GroupBottom2.Controls.Add(Me.ChNote)
        Me.GroupBottom2.Controls.Add(Me.LableBottom)
        Me.GroupBottom2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBottom2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom2.ForeColor = System.Drawing.Color.Red
        Me.GroupBottom2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOnBorder
        Me.GroupBottom2.Location = New System.Drawing.Point(886, 0)
        Me.GroupBottom2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBottom2.Name = "GroupBottom2"
        Me.GroupBottom2.Size = New System.Drawing.Size(223, 22)
        Me.GroupBottom2.TabIndex = 1
        Me.GroupBottom2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ChNote
        '
        Me.ChNote.AutoSize = True
        Me.ChNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChNote.Location = New System.Drawing.Point(104, 3)
        Me.ChNote.Name = "ChNote"
        Me.ChNote.Size = New System.Drawing.Size(101, 18)
        Me.ChNote.TabIndex = 109
        Me.ChNote.Text = "Thêm ghi chú"
        Me.ChNote.UseVisualStyleBackColor = True
        '
        'LableBottom
        '
        Appearance458.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance458.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance458.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance458.FontData.BoldAsString = "True"
        Appearance458.FontData.SizeInPoints = 8.0!
        Appearance458.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance458.TextHAlignAsString = "Right"
        Appearance458.TextVAlignAsString = "Middle"
        Me.LableBottom.Appearance = Appearance458
        Me.LableBottom.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LableBottom.Location = New System.Drawing.Point(0, 0)
        Me.LableBottom.Name = "LableBottom"
        Me.LableBottom.Size = New System.Drawing.Size(222, 22)
        Me.LableBottom.TabIndex = 108
        Me.LableBottom.Visible = False
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 644)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel1
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        _CboStore_Toolbars_Dock_Area_Top.DockedColumn = 0
        _CboStore_Toolbars_Dock_Area_Top.DockedRow = 0
        btnEdit.InstanceProps.IsFirstInGroup = True
        btnSave.InstanceProps.IsFirstInGroup = True
        In_an.InstanceProps.IsFirstInGroup = True
        btnExit.InstanceProps.IsFirstInGroup = True
        lblOption.InstanceProps.IsFirstInGroup = True
        _CboStore_Toolbars_Dock_Area_Top.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnFirst, btnPre, btnNext, btnLast, btnEdit, btnSaveClose, btnSave, btnSaveandPrint, In_an, bntScanDH, btnCreateFrom, btnExit, lblOption, cboCurrentLayout, bntVAT})
        _CboStore_Toolbars_Dock_Area_Top.Text = "Menu"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {_CboStore_Toolbars_Dock_Area_Top})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]

    End Sub
End Class
