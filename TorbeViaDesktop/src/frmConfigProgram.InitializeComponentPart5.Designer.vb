Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtID.Size = New System.Drawing.Size(42, 22)
        Me.txtID.TabIndex = 8
        Me.txtID.Visible = False
        Me.txtAccount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccount.Location = New System.Drawing.Point(83, 162)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(394, 22)
        Me.txtAccount.TabIndex = 5
        Me.txtTaxNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxNo.Location = New System.Drawing.Point(83, 137)
        Me.txtTaxNo.Name = "txtTaxNo"
        Me.txtTaxNo.Size = New System.Drawing.Size(194, 22)
        Me.txtTaxNo.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Tài khoản"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Mã số thuế"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompany
        '
        Me.txtCompany.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(83, 36)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(522, 22)
        Me.txtCompany.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Địa chỉ"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Công ty"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraGroupBox4
        '
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox4.Appearance = Appearance49
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance51.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance51
        Me.UltraGroupBox4.Controls.Add(Me.ChGiaTB)
        Me.UltraGroupBox4.Controls.Add(Me.ChNotify)
        Me.UltraGroupBox4.Controls.Add(Me.ChShowPriceLevel)
        Me.UltraGroupBox4.Controls.Add(Me.ChAlertPurchase)
        Me.UltraGroupBox4.Controls.Add(Me.ChPriceNearImport)
        Me.UltraGroupBox4.Controls.Add(Me.chqtyhh)
        Me.UltraGroupBox4.Controls.Add(Me.chmucgiahh)
        Me.UltraGroupBox4.Controls.Add(Me.ChXuatvuot)
        Me.UltraGroupBox4.Controls.Add(Me.chIsShowAll)
        Me.UltraGroupBox4.Controls.Add(Me.chSysCommission)
        Me.UltraGroupBox4.Controls.Add(Me.cboObjDefault)
        Me.UltraGroupBox4.Controls.Add(Me.grpDOB)
        Me.UltraGroupBox4.Controls.Add(Me.LinkFindObj)
        Me.UltraGroupBox4.Controls.Add(Me.ChMemberGroup)
        Me.UltraGroupBox4.Controls.Add(Me.Label44)
        Me.UltraGroupBox4.Controls.Add(Me.cboKeyEnter)
        Me.UltraGroupBox4.Controls.Add(Me.ChSelectObject)
        Me.UltraGroupBox4.Controls.Add(Me.chCheckBeforeTurnOut)
        Me.UltraGroupBox4.Controls.Add(Me.chBarcode)
        Me.UltraGroupBox4.Controls.Add(Me.chMultiStore)
        Me.UltraGroupBox4.Controls.Add(Me.chkPurchase)
        Me.UltraGroupBox4.Controls.Add(Me.txtFormatCur)
        Me.UltraGroupBox4.Controls.Add(Me.chTrackPurchaseOrder)
        Me.UltraGroupBox4.Controls.Add(Me.txtFormatNum)
        Me.UltraGroupBox4.Controls.Add(Me.chCheckInstock)
        Me.UltraGroupBox4.Controls.Add(Me.chSysDiscountBeforeTax)
        Me.UltraGroupBox4.Controls.Add(Me.cboCur)
        Me.UltraGroupBox4.Controls.Add(Me.Label23)
        Me.UltraGroupBox4.Controls.Add(Me.txtBackupName)
        Me.UltraGroupBox4.Controls.Add(Me.Label15)
        Me.UltraGroupBox4.Controls.Add(Me.Label16)
        Me.UltraGroupBox4.Controls.Add(Me.Label61)
        Me.UltraGroupBox4.Controls.Add(Me.Label13)
        Me.UltraGroupBox4.Controls.Add(Me.txtExNum)
        Me.UltraGroupBox4.Controls.Add(Me.txtExCur)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox4.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 273)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(896, 269)
        Me.UltraGroupBox4.TabIndex = 12
        Me.UltraGroupBox4.Text = "Cấu hình chương trình"
        '
        'ChGiaTB
        '
        Me.ChGiaTB.AutoSize = True
        Me.ChGiaTB.Location = New System.Drawing.Point(434, 227)
        Me.ChGiaTB.Name = "ChGiaTB"
        Me.ChGiaTB.Size = New System.Drawing.Size(216, 17)
        Me.ChGiaTB.TabIndex = 38
        Me.ChGiaTB.Text = "Hiển thị giá mua bình quân khi bán hàng"
        Me.ChGiaTB.UseVisualStyleBackColor = True
        '
        'ChNotify
        '
        Me.ChNotify.AutoSize = True
        Me.ChNotify.Location = New System.Drawing.Point(255, 227)
        Me.ChNotify.Name = "ChNotify"
        Me.ChNotify.Size = New System.Drawing.Size(149, 17)
        Me.ChNotify.TabIndex = 37
        Me.ChNotify.Text = "Gởi notify đến report now"
        Me.ChNotify.UseVisualStyleBackColor = True
        '
        'ChShowPriceLevel
        '
        Me.ChShowPriceLevel.AutoSize = True
        Me.ChShowPriceLevel.Location = New System.Drawing.Point(7, 227)
        Me.ChShowPriceLevel.Name = "ChShowPriceLevel"
        Me.ChShowPriceLevel.Size = New System.Drawing.Size(199, 17)
        Me.ChShowPriceLevel.TabIndex = 36
        Me.ChShowPriceLevel.Text = "Hiện mức giá hàng hóa khi bán hàng"
        Me.ChShowPriceLevel.UseVisualStyleBackColor = True
        '
        'ChAlertPurchase
        '
        Me.ChAlertPurchase.AutoSize = True
        Me.ChAlertPurchase.Location = New System.Drawing.Point(620, 204)
        Me.ChAlertPurchase.Name = "ChAlertPurchase"
        Me.ChAlertPurchase.Size = New System.Drawing.Size(179, 17)
        Me.ChAlertPurchase.TabIndex = 35
        Me.ChAlertPurchase.Text = "Thông báo đơn hàng chưa xử lý"
        Me.ChAlertPurchase.UseVisualStyleBackColor = True
        '
        'ChPriceNearImport
        '
        Me.ChPriceNearImport.AutoSize = True
        Me.ChPriceNearImport.Location = New System.Drawing.Point(434, 204)
        Me.ChPriceNearImport.Name = "ChPriceNearImport"
        Me.ChPriceNearImport.Size = New System.Drawing.Size(180, 17)
        Me.ChPriceNearImport.TabIndex = 34
        Me.ChPriceNearImport.Text = "Mua hàng lấy giá nhập gần nhất"
        Me.ChPriceNearImport.UseVisualStyleBackColor = True
        '
        'chqtyhh
        '
        Me.chqtyhh.AutoSize = True
        Me.chqtyhh.Location = New System.Drawing.Point(255, 204)
        Me.chqtyhh.Name = "chqtyhh"
        Me.chqtyhh.Size = New System.Drawing.Size(161, 17)
        Me.chqtyhh.TabIndex = 33
        Me.chqtyhh.Text = "Hiện slg bán trong hàng hóa"
        Me.chqtyhh.UseVisualStyleBackColor = True
        '
        'chmucgiahh
        '
        Me.chmucgiahh.AutoSize = True
        Me.chmucgiahh.Location = New System.Drawing.Point(7, 204)
        Me.chmucgiahh.Name = "chmucgiahh"
        Me.chmucgiahh.Size = New System.Drawing.Size(213, 17)
        Me.chmucgiahh.TabIndex = 32
        Me.chmucgiahh.Text = "Hiện mức giá trong danh mục hàng hóa"
        Me.chmucgiahh.UseVisualStyleBackColor = True
        '
        'ChXuatvuot
        '
        Me.ChXuatvuot.AutoSize = True
        Me.ChXuatvuot.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChXuatvuot.Location = New System.Drawing.Point(493, 175)
        Me.ChXuatvuot.Name = "ChXuatvuot"
        Me.ChXuatvuot.Size = New System.Drawing.Size(186, 17)
        Me.ChXuatvuot.TabIndex = 31
        Me.ChXuatvuot.Text = "Cho phép xuất vượt số lượng đặt"
        Me.ChXuatvuot.UseVisualStyleBackColor = True
        '
        'chIsShowAll
        '
        Me.chIsShowAll.AutoSize = True
        Me.chIsShowAll.Checked = True
        Me.chIsShowAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chIsShowAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIsShowAll.Location = New System.Drawing.Point(7, 145)
        Me.chIsShowAll.Name = "chIsShowAll"
        Me.chIsShowAll.Size = New System.Drawing.Size(257, 17)
        Me.chIsShowAll.TabIndex = 30
        Me.chIsShowAll.Text = "Cho phép Xem Tất Cả ở các màn hình Danh sách"
        Me.chIsShowAll.UseVisualStyleBackColor = True
        '
        'chSysCommission
        '
        Me.chSysCommission.AutoSize = True
        Me.chSysCommission.Checked = True
        Me.chSysCommission.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chSysCommission.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSysCommission.Location = New System.Drawing.Point(207, 105)
        Me.chSysCommission.Name = "chSysCommission"
        Me.chSysCommission.Size = New System.Drawing.Size(186, 17)
        Me.chSysCommission.TabIndex = 20
        Me.chSysCommission.Text = "Tính hoa hồng trước giảm giá/sau"
        Me.chSysCommission.UseVisualStyleBackColor = True
        '
        'cboObjDefault
        '
        Me.cboObjDefault.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjDefault.DisplayLayout.Appearance = Appearance75
        Me.cboObjDefault.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand14.ColHeadersVisible = False
        Me.cboObjDefault.DisplayLayout.BandsSerializer.Add(UltraGridBand14)
        Me.cboObjDefault.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjDefault.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance76.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance76.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance76.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjDefault.DisplayLayout.GroupByBox.Appearance = Appearance76
        Appearance77.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjDefault.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance77
        Me.cboObjDefault.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance78.BackColor2 = System.Drawing.SystemColors.Control
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjDefault.DisplayLayout.GroupByBox.PromptAppearance = Appearance78
        Me.cboObjDefault.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjDefault.DisplayLayout.MaxRowScrollRegions = 1
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjDefault.DisplayLayout.Override.ActiveCellAppearance = Appearance79
        Appearance80.BackColor = System.Drawing.SystemColors.Highlight
        Appearance80.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObjDefault.DisplayLayout.Override.ActiveRowAppearance = Appearance80
        Me.cboObjDefault.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjDefault.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjDefault.DisplayLayout.Override.CardAreaAppearance = Appearance81
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Appearance82.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjDefault.DisplayLayout.Override.CellAppearance = Appearance82
        Me.cboObjDefault.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObjDefault.DisplayLayout.Override.CellPadding = 0
        Appearance83.BackColor = System.Drawing.SystemColors.Control
        Appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance83.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance83.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjDefault.DisplayLayout.Override.GroupByRowAppearance = Appearance83
        Appearance84.TextHAlignAsString = "Left"
        Me.cboObjDefault.DisplayLayout.Override.HeaderAppearance = Appearance84
        Me.cboObjDefault.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObjDefault.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.cboObjDefault.DisplayLayout.Override.RowAppearance = Appearance85
        Me.cboObjDefault.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjDefault.DisplayLayout.Override.TemplateAddRowAppearance = Appearance86
        Me.cboObjDefault.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjDefault.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjDefault.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjDefault.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboObjDefault.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjDefault.Location = New System.Drawing.Point(476, 143)
        Me.cboObjDefault.Name = "cboObjDefault"
        Me.cboObjDefault.Size = New System.Drawing.Size(221, 23)
        Me.cboObjDefault.TabIndex = 27
        Me.cboObjDefault.Visible = False
        '
        'grpDOB
        '
        Me.grpDOB.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance94.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grpDOB.ContentAreaAppearance = Appearance94
        Me.grpDOB.Controls.Add(Me.nudAlertDOB)
        Me.grpDOB.Controls.Add(Me.nudIntervalAlertDOB)
        Me.grpDOB.Controls.Add(Me.Label56)
        Me.grpDOB.Controls.Add(Me.Label57)
        Me.grpDOB.Controls.Add(Me.chResetDOB)
        Me.grpDOB.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.RightInsideBorder
        Me.grpDOB.Location = New System.Drawing.Point(592, 59)
        Me.grpDOB.Name = "grpDOB"
        Me.grpDOB.Size = New System.Drawing.Size(234, 81)
        Me.grpDOB.TabIndex = 29
        '
        'nudAlertDOB
        '
        Me.nudAlertDOB.Location = New System.Drawing.Point(121, 2)
        Me.nudAlertDOB.Name = "nudAlertDOB"
        Me.nudAlertDOB.Size = New System.Drawing.Size(52, 21)
        Me.nudAlertDOB.TabIndex = 30
        Me.nudAlertDOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudIntervalAlertDOB
        '
        Me.nudIntervalAlertDOB.Location = New System.Drawing.Point(121, 25)
        Me.nudIntervalAlertDOB.Maximum = New Decimal(New Integer() {144, 0, 0, 0})
        Me.nudIntervalAlertDOB.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIntervalAlertDOB.Name = "nudIntervalAlertDOB"
        Me.nudIntervalAlertDOB.Size = New System.Drawing.Size(52, 21)
        Me.nudIntervalAlertDOB.TabIndex = 31
        Me.nudIntervalAlertDOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIntervalAlertDOB.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(7, 5)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(200, 13)
        Me.Label56.TabIndex = 21
        Me.Label56.Text = "Nhắc sinh nhật trước                       ngày"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(7, 28)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(216, 13)
        Me.Label57.TabIndex = 27
        Me.Label57.Text = "Chu kỳ nhắc sinh nhật                     phút/lần"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chResetDOB
        '
        Me.chResetDOB.AutoSize = True
        Me.chResetDOB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chResetDOB.Location = New System.Drawing.Point(7, 53)
        Me.chResetDOB.Name = "chResetDOB"
        Me.chResetDOB.Size = New System.Drawing.Size(148, 17)
        Me.chResetDOB.TabIndex = 32
        Me.chResetDOB.Text = "Reset nhắc nhở sinh nhật"
        Me.chResetDOB.UseVisualStyleBackColor = True
        '
        'LinkFindObj
        '
        Me.LinkFindObj.AutoSize = True
        Me.LinkFindObj.Location = New System.Drawing.Point(703, 148)
        Me.LinkFindObj.Name = "LinkFindObj"
        Me.LinkFindObj.Size = New System.Drawing.Size(81, 13)
        Me.LinkFindObj.TabIndex = 28
        Me.LinkFindObj.TabStop = True
        Me.LinkFindObj.Text = "Tìm khách hàng"
        Me.LinkFindObj.Visible = False
        '
        'ChMemberGroup
        '
        Me.ChMemberGroup.AutoSize = True
        Me.ChMemberGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChMemberGroup.Location = New System.Drawing.Point(403, 125)
        Me.ChMemberGroup.Name = "ChMemberGroup"
        Me.ChMemberGroup.Size = New System.Drawing.Size(181, 17)
        Me.ChMemberGroup.TabIndex = 24
        Me.ChMemberGroup.Text = "Ghi nhớ nhóm hàng/ Chọn tất cả"
        Me.ChMemberGroup.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(527, 34)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(93, 13)
        Me.Label44.TabIndex = 21
        Me.Label44.Text = "Xử lý phím (Enter)"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboKeyEnter
        '
        Me.cboKeyEnter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKeyEnter.FormattingEnabled = True
        Me.cboKeyEnter.Items.AddRange(New Object() {"Mặc định", "Thao tác nhanh"})
        Me.cboKeyEnter.Location = New System.Drawing.Point(626, 31)
        Me.cboKeyEnter.Name = "cboKeyEnter"
        Me.cboKeyEnter.Size = New System.Drawing.Size(139, 21)
        Me.cboKeyEnter.TabIndex = 25
        '
        'ChSelectObject
        '
        Me.ChSelectObject.AutoSize = True
        Me.ChSelectObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChSelectObject.Location = New System.Drawing.Point(280, 145)
        Me.ChSelectObject.Name = "ChSelectObject"
        Me.ChSelectObject.Size = New System.Drawing.Size(190, 17)
        Me.ChSelectObject.TabIndex = 26
        Me.ChSelectObject.Text = "Chọn mặc định khách hàng/ không"
        Me.ChSelectObject.UseVisualStyleBackColor = True
        '
        'chCheckBeforeTurnOut
        '
        Me.chCheckBeforeTurnOut.AutoSize = True
        Me.chCheckBeforeTurnOut.Checked = True
        Me.chCheckBeforeTurnOut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chCheckBeforeTurnOut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCheckBeforeTurnOut.Location = New System.Drawing.Point(7, 125)
        Me.chCheckBeforeTurnOut.Name = "chCheckBeforeTurnOut"
        Me.chCheckBeforeTurnOut.Size = New System.Drawing.Size(302, 17)
        Me.chCheckBeforeTurnOut.TabIndex = 18
        Me.chCheckBeforeTurnOut.Text = "Kiểm tra hàng phát sinh mua/ bán trước khi xuất/nhập trả"
        Me.chCheckBeforeTurnOut.UseVisualStyleBackColor = True
        '
        'chBarcode
        '
        Me.chBarcode.AutoSize = True
        Me.chBarcode.Checked = True
        Me.chBarcode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chBarcode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chBarcode.Location = New System.Drawing.Point(403, 85)
        Me.chBarcode.Name = "chBarcode"
        Me.chBarcode.Size = New System.Drawing.Size(167, 17)
        Me.chBarcode.TabIndex = 22
        Me.chBarcode.Text = "Sử dụng máy barcode/ không"
        Me.chBarcode.UseVisualStyleBackColor = True
        '
        'chMultiStore
        '
        Me.chMultiStore.AutoSize = True
        Me.chMultiStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMultiStore.Location = New System.Drawing.Point(403, 105)
        Me.chMultiStore.Name = "chMultiStore"
        Me.chMultiStore.Size = New System.Drawing.Size(173, 17)
        Me.chMultiStore.TabIndex = 23
        Me.chMultiStore.Text = "Nhập / Xuất hàng từ nhiều kho"
        Me.chMultiStore.UseVisualStyleBackColor = True
        '
        'chkPurchase
        '
        Me.chkPurchase.AutoSize = True
        Me.chkPurchase.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPurchase.Location = New System.Drawing.Point(7, 105)
        Me.chkPurchase.Name = "chkPurchase"
        Me.chkPurchase.Size = New System.Drawing.Size(189, 17)
        Me.chkPurchase.TabIndex = 17
        Me.chkPurchase.Text = "Kiểm tra tồn kho hàng đặt / không"
        Me.chkPurchase.UseVisualStyleBackColor = True
        '
        'txtFormatCur
        '
        Me.txtFormatCur.Location = New System.Drawing.Point(199, 32)
        Me.txtFormatCur.MaxValue = 9
        Me.txtFormatCur.MinValue = 0
        Me.txtFormatCur.Name = "txtFormatCur"
        Me.txtFormatCur.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtFormatCur.Size = New System.Drawing.Size(34, 22)
        Me.txtFormatCur.TabIndex = 13
        '
        'chTrackPurchaseOrder
        '
        Me.chTrackPurchaseOrder.AutoSize = True
        Me.chTrackPurchaseOrder.Checked = True
        Me.chTrackPurchaseOrder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chTrackPurchaseOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTrackPurchaseOrder.Location = New System.Drawing.Point(375, 63)
        Me.chTrackPurchaseOrder.Name = "chTrackPurchaseOrder"
        Me.chTrackPurchaseOrder.Size = New System.Drawing.Size(214, 17)
        Me.chTrackPurchaseOrder.TabIndex = 21
        Me.chTrackPurchaseOrder.Text = "Cho phép theo dõi đơn đặt hàng/không"
        Me.chTrackPurchaseOrder.UseVisualStyleBackColor = True
        Me.chTrackPurchaseOrder.Visible = False
        '
        'txtFormatNum
        '
        Me.txtFormatNum.Location = New System.Drawing.Point(199, 57)
        Me.txtFormatNum.MaxValue = 9
        Me.txtFormatNum.MinValue = 0
        Me.txtFormatNum.Name = "txtFormatNum"
        Me.txtFormatNum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtFormatNum.Size = New System.Drawing.Size(34, 22)
        Me.txtFormatNum.TabIndex = 14
        '
        'chCheckInstock
        '
        Me.chCheckInstock.AutoSize = True
        Me.chCheckInstock.Checked = True
        Me.chCheckInstock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chCheckInstock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCheckInstock.Location = New System.Drawing.Point(7, 85)
        Me.chCheckInstock.Name = "chCheckInstock"
        Me.chCheckInstock.Size = New System.Drawing.Size(144, 17)
        Me.chCheckInstock.TabIndex = 16
        Me.chCheckInstock.Text = "Kiểm tra hàng tồn/không"
        Me.chCheckInstock.UseVisualStyleBackColor = True
        '
        'chSysDiscountBeforeTax
        '
        Me.chSysDiscountBeforeTax.AutoSize = True
        Me.chSysDiscountBeforeTax.Checked = True
        Me.chSysDiscountBeforeTax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chSysDiscountBeforeTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSysDiscountBeforeTax.Location = New System.Drawing.Point(207, 85)
        Me.chSysDiscountBeforeTax.Name = "chSysDiscountBeforeTax"
        Me.chSysDiscountBeforeTax.Size = New System.Drawing.Size(173, 17)
        Me.chSysDiscountBeforeTax.TabIndex = 19
        Me.chSysDiscountBeforeTax.Text = "Tính thuế sau chiết khấu/trước"
        Me.chSysDiscountBeforeTax.UseVisualStyleBackColor = True
        '
        'cboCur
        '
        Me.cboCur.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboCur.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCur.Location = New System.Drawing.Point(454, 30)
        Me.cboCur.Name = "cboCur"
        Me.cboCur.Size = New System.Drawing.Size(65, 22)
        Me.cboCur.SyncWithCurrencyManager = False
        Me.cboCur.TabIndex = 15
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(388, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Loại tiền tệ"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBackupName
        '
        Me.txtBackupName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackupName.Location = New System.Drawing.Point(114, 172)
        Me.txtBackupName.Name = "txtBackupName"
        Me.txtBackupName.Size = New System.Drawing.Size(356, 22)
        Me.txtBackupName.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(7, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(185, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Số thập phân cho Số lượng sản phẩm"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(300, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 54)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "(Ví dụ:0.05 là 2 số thập phân -> ghi số: 2)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(7, 176)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(101, 13)
        Me.Label61.TabIndex = 11
        Me.Label61.Text = "Thư mục lưu dữ liệu"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(7, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(125, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Số thập phân cho tiền tệ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExNum
        '
        Appearance87.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance87.TextHAlignAsString = "Right"
        Me.txtExNum.Appearance = Appearance87
        Me.txtExNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExNum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExNum.Location = New System.Drawing.Point(236, 57)
        Me.txtExNum.MaxLength = 50
        Me.txtExNum.Name = "txtExNum"
        Me.txtExNum.ReadOnly = True
        Me.txtExNum.Size = New System.Drawing.Size(57, 22)
        Me.txtExNum.TabIndex = 14
        Me.txtExNum.TabStop = False
        '
        'txtExCur
        '
        Appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance88.TextHAlignAsString = "Right"
        Me.txtExCur.Appearance = Appearance88
        Me.txtExCur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExCur.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExCur.Location = New System.Drawing.Point(236, 32)
        Me.txtExCur.MaxLength = 50
        Me.txtExCur.Name = "txtExCur"
        Me.txtExCur.ReadOnly = True
        Me.txtExCur.Size = New System.Drawing.Size(57, 22)
        Me.txtExCur.TabIndex = 14
        Me.txtExCur.TabStop = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.PanelNumber)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(896, 542)
        '
        'PanelNumber
        '
        Me.PanelNumber.Controls.Add(Me.UltraGroupBox2)
        Me.PanelNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelNumber.Location = New System.Drawing.Point(0, 117)
        Me.PanelNumber.Name = "PanelNumber"
        Me.PanelNumber.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelNumber.Size = New System.Drawing.Size(896, 425)
        Me.PanelNumber.TabIndex = 2
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance89.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance89
        Me.UltraGroupBox2.Controls.Add(Me.GridOption)
        Me.UltraGroupBox2.Controls.Add(Me.GridPosition)
        Me.UltraGroupBox2.Controls.Add(Me.Grid)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.Location = New System.Drawing.Point(5, 5)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(886, 415)
        Me.UltraGroupBox2.TabIndex = 46
        Me.UltraGroupBox2.Text = "Cấu hình số phiếu"
        '
        'GridOption
        '
        Appearance90.BackColor = System.Drawing.Color.White
        Appearance90.ForeColor = System.Drawing.Color.Navy
        Me.GridOption.DisplayLayout.Appearance = Appearance90
        Me.GridOption.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridOption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridOption.Location = New System.Drawing.Point(208, 66)
        Me.GridOption.Name = "GridOption"
        Me.GridOption.Size = New System.Drawing.Size(267, 160)
        Me.GridOption.TabIndex = 47
        Me.GridOption.Text = "UltraDropDown1"
        Me.GridOption.Visible = False
        '
        'GridPosition
        '
        Appearance91.BackColor = System.Drawing.Color.White
        Appearance91.ForeColor = System.Drawing.Color.Navy
        Me.GridPosition.DisplayLayout.Appearance = Appearance91
        Me.GridPosition.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridPosition.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPosition.Location = New System.Drawing.Point(77, 66)
        Me.GridPosition.Name = "GridPosition"
        Me.GridPosition.Size = New System.Drawing.Size(267, 160)
        Me.GridPosition.TabIndex = 48
        Me.GridPosition.Text = "UltraDropDown1"
        Me.GridPosition.Visible = False
        '
        'Grid
        '
        Appearance92.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance92
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance2
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance48
        Appearance50.BackColor = System.Drawing.Color.RoyalBlue
        Appearance50.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance53
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance55.BackColor = System.Drawing.Color.AliceBlue
        Appearance55.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.TextHAlignAsString = "Left"
        Appearance55.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance54.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance54
    End Sub

End Class
