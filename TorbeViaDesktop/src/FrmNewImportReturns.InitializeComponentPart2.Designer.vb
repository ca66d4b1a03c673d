Partial Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chSelectOrder.TabIndex = 23
        Me.chSelectOrder.Text = "Chọn chứng từ xuất"
        Me.chSelectOrder.UseVisualStyleBackColor = False
        '
        'dtDate
        '
        Me.dtDate.CalendarTrailingForeColor = System.Drawing.Color.White
        Me.dtDate.CustomFormat = "dd/MM/yyyy"
        Me.dtDate.Enabled = False
        Me.dtDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDate.Location = New System.Drawing.Point(636, 103)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.Size = New System.Drawing.Size(107, 22)
        Me.dtDate.TabIndex = 26
        '
        'cboObject
        '
        Me.cboObject.AutoSize = False
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance75
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand9.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance76.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance76.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance76.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance76
        Appearance77.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance77
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance78.BackColor2 = System.Drawing.SystemColors.Control
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance78
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance79
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance80.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance80
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance81
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Appearance82.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance82
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance83.BackColor = System.Drawing.SystemColors.Control
        Appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance83.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance83.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance83
        Appearance84.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance84
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance85
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance86
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(95, 54)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(324, 22)
        Me.cboObject.TabIndex = 15
        '
        'LinkEmployee
        '
        Me.LinkEmployee.AutoSize = True
        Me.LinkEmployee.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmployee.Location = New System.Drawing.Point(8, 104)
        Me.LinkEmployee.Name = "LinkEmployee"
        Me.LinkEmployee.Size = New System.Drawing.Size(72, 13)
        Me.LinkEmployee.TabIndex = 21
        Me.LinkEmployee.TabStop = True
        Me.LinkEmployee.Text = "Nhân viên (*)"
        Me.LinkEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.BackColor = System.Drawing.Color.Transparent
        Me.LinkObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkObject.Location = New System.Drawing.Point(8, 56)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(80, 13)
        Me.LinkObject.TabIndex = 14
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Khách hàng (*)"
        '
        'txtInvoice
        '
        Appearance87.BackColor = System.Drawing.Color.White
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.TextHAlignAsString = "Right"
        Me.txtInvoice.Appearance = Appearance87
        Me.txtInvoice.BackColor = System.Drawing.Color.White
        Me.txtInvoice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoice.Location = New System.Drawing.Point(488, 5)
        Me.txtInvoice.MaxLength = 50
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(69, 22)
        Me.txtInvoice.TabIndex = 6
        '
        'txtNumID
        '
        Appearance88.BackColor = System.Drawing.Color.White
        Appearance88.FontData.BoldAsString = "True"
        Appearance88.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = Appearance88
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(95, 5)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(47, 22)
        Me.txtNumID.TabIndex = 1
        '
        'txtSID
        '
        Me.txtSID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSID.Location = New System.Drawing.Point(624, 5)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(14, 22)
        Me.txtSID.TabIndex = 9
        Me.txtSID.Visible = False
        '
        'txtIDSort
        '
        Me.txtIDSort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDSort.Location = New System.Drawing.Point(641, 5)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(18, 22)
        Me.txtIDSort.TabIndex = 21
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        '
        'cboEmployee
        '
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance89
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand10.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance90.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance90.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance90
        Appearance91.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance91
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance92.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance92.BackColor2 = System.Drawing.SystemColors.Control
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance92.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance92
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance93
        Appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance94.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance94
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance95
        Appearance96.BorderColor = System.Drawing.Color.Silver
        Appearance96.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance96
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance97.BackColor = System.Drawing.SystemColors.Control
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance97
        Appearance98.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance98
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Appearance99.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance99
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance100
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(95, 102)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(191, 23)
        Me.cboEmployee.TabIndex = 22
        '
        'txtDateID
        '
        Appearance101.BackColor = System.Drawing.Color.LemonChiffon
        Appearance101.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = Appearance101
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(145, 5)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(91, 22)
        Me.txtDateID.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(600, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Ngày"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Số phiếu (*)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(239, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Appearance102.BackColor = System.Drawing.Color.White
        Me.txtAddress.Appearance = Appearance102
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(95, 78)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(514, 22)
        Me.txtAddress.TabIndex = 19
        Me.txtAddress.TabStop = False
        '
        'txtPhone
        '
        Appearance103.BackColor = System.Drawing.Color.White
        Me.txtPhone.Appearance = Appearance103
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(612, 78)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(131, 22)
        Me.txtPhone.TabIndex = 20
        Me.txtPhone.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Địa chỉ-ĐT"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(876, 132)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(876, 132)
        Me.txtNote.TabIndex = 9
        Me.txtNote.Text = ""
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.txtPurchaseIDchar)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateEdit)
        Me.UltraTabPageControl8.Controls.Add(Me.Label11)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateCreate)
        Me.UltraTabPageControl8.Controls.Add(Me.Label10)
        Me.UltraTabPageControl8.Controls.Add(Me.txtEditor)
        Me.UltraTabPageControl8.Controls.Add(Me.Label9)
        Me.UltraTabPageControl8.Controls.Add(Me.txtCreator)
        Me.UltraTabPageControl8.Controls.Add(Me.Label5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(754, 132)
        '
        'txtPurchaseIDchar
        '
        Me.txtPurchaseIDchar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchaseIDchar.Location = New System.Drawing.Point(617, 7)
        Me.txtPurchaseIDchar.MaxLength = 50
        Me.txtPurchaseIDchar.Name = "txtPurchaseIDchar"
        Me.txtPurchaseIDchar.Size = New System.Drawing.Size(36, 22)
        Me.txtPurchaseIDchar.TabIndex = 21
        Me.txtPurchaseIDchar.Visible = False
        '
        'txtDateEdit
        '
        Appearance104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance104
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(341, 32)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(251, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Ngày hiệu chỉnh"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateCreate
        '
        Appearance105.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance105
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Location = New System.Drawing.Point(341, 7)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(150, 22)
        Me.txtDateCreate.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(253, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày lập"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance106
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Location = New System.Drawing.Point(95, 32)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(4, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Người hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreator
        '
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance107
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Location = New System.Drawing.Point(95, 7)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(4, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Người lập"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmNewOrderReturns_Fill_Panel
        '
        Me.frmNewOrderReturns_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me.Panel3)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me.PanelSearch)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me.Panel2)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me.Panel5)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me.CollapsibleSplitter1)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me.GroupListProduct)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me.Panel1)
        Me.frmNewOrderReturns_Fill_Panel.Controls.Add(Me.GroupBottom)
        Me.frmNewOrderReturns_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmNewOrderReturns_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmNewOrderReturns_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmNewOrderReturns_Fill_Panel.Name = "frmNewOrderReturns_Fill_Panel"
        Me.frmNewOrderReturns_Fill_Panel.Size = New System.Drawing.Size(1103, 671)
        Me.frmNewOrderReturns_Fill_Panel.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.grbProductDetail)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 292)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(880, 183)
        Me.Panel3.TabIndex = 38
        '
        'grbProductDetail
        '
        Appearance108.BackColor = System.Drawing.Color.Transparent
        Me.grbProductDetail.Appearance = Appearance108
        Me.grbProductDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInset
        Appearance37.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProductDetail.ContentAreaAppearance = Appearance37
        Me.grbProductDetail.ContentPadding.Bottom = 3
        Me.grbProductDetail.ContentPadding.Top = 3
        Me.grbProductDetail.Controls.Add(Me.gridStore)
        Me.grbProductDetail.Controls.Add(Me.GridUnit)
        Me.grbProductDetail.Controls.Add(Me.grid)
        Me.grbProductDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProductDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbProductDetail.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.grbProductDetail.Location = New System.Drawing.Point(0, 0)
        Me.grbProductDetail.Name = "grbProductDetail"
        Me.grbProductDetail.Size = New System.Drawing.Size(880, 183)
        Me.grbProductDetail.TabIndex = 0
        Me.grbProductDetail.Text = "Danh sách hàng trả"
        '
        'gridStore
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.ForeColor = System.Drawing.Color.Navy
        Me.gridStore.DisplayLayout.Appearance = Appearance4
        Me.gridStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.gridStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.gridStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gridStore.DisplayLayout.Override.HeaderAppearance = Appearance44
        Me.gridStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridStore.Location = New System.Drawing.Point(293, 68)
        Me.gridStore.Name = "gridStore"
        Me.gridStore.Size = New System.Drawing.Size(167, 47)
        Me.gridStore.TabIndex = 5
        Me.gridStore.Text = "UltraDropDown1"
        Me.gridStore.Visible = False
        '
        'GridUnit
        '
        Appearance48.BackColor = System.Drawing.Color.White
        Appearance48.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance48
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.GridUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridUnit.Location = New System.Drawing.Point(41, 40)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(167, 47)
        Me.GridUnit.TabIndex = 4
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'grid
        '
        Appearance119.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance119
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand11.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand11.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance109.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand11.Override.RowAppearance = Appearance109
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance110
        Appearance113.BackColor = System.Drawing.Color.RoyalBlue
        Appearance113.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance113.FontData.BoldAsString = "True"
        Appearance113.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance113
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance114.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance114
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance115.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance115
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance116.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance116
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance117.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance117.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance117.FontData.BoldAsString = "True"
        Appearance117.TextHAlignAsString = "Left"
        Appearance117.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance117
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance111.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance111
        Appearance112.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance112.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance112
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance118.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance118.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance118.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance118
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(1, 20)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(878, 159)
        Me.grid.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.grid, "Danh sách hàng trả")
        '
        'PanelSearch
        '
        Me.PanelSearch.BackColor = System.Drawing.Color.Transparent
        Me.PanelSearch.Controls.Add(Me.txtBarcode)
        Me.PanelSearch.Controls.Add(Me.Panel10)
        Me.PanelSearch.Controls.Add(Me.Panel7)
        Me.PanelSearch.Controls.Add(Me.Panel9)
        Me.PanelSearch.Controls.Add(Me.Panel8)
        Me.PanelSearch.Controls.Add(Me.Panel6)
        Me.PanelSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSearch.Location = New System.Drawing.Point(0, 227)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.PanelSearch.Size = New System.Drawing.Size(880, 65)
        Me.PanelSearch.TabIndex = 0
        '
        'txtBarcode
        '
        Me.txtBarcode.AutoSize = False
        Me.txtBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(97, 5)
        Me.txtBarcode.MaxLength = 50
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBarcode.Size = New System.Drawing.Size(568, 55)
        Me.txtBarcode.TabIndex = 1
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
    End Sub
End Class
