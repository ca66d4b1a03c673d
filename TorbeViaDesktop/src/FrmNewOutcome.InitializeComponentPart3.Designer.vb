Partial Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand41 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand43 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand44 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand45 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cboPaymentDebt
        '
        Me.cboPaymentDebt.Size = New System.Drawing.Size(182, 23)
        Me.cboPaymentDebt.SyncWithCurrencyManager = False
        Me.cboPaymentDebt.TabIndex = 9
        '
        'cboPaymentReason
        '
        Me.cboPaymentReason.AutoSize = False
        Me.cboPaymentReason.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPaymentReason.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentReason.Location = New System.Drawing.Point(102, 29)
        Me.cboPaymentReason.Name = "cboPaymentReason"
        Me.cboPaymentReason.Size = New System.Drawing.Size(187, 23)
        Me.cboPaymentReason.SyncWithCurrencyManager = False
        Me.cboPaymentReason.TabIndex = 8
        '
        'RTransfer
        '
        Me.RTransfer.AutoSize = True
        Me.RTransfer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTransfer.Location = New System.Drawing.Point(562, 4)
        Me.RTransfer.Name = "RTransfer"
        Me.RTransfer.Size = New System.Drawing.Size(94, 17)
        Me.RTransfer.TabIndex = 6
        Me.RTransfer.Text = "Chuyển khoản"
        Me.RTransfer.UseVisualStyleBackColor = True
        '
        'RCash
        '
        Me.RCash.AutoSize = True
        Me.RCash.Checked = True
        Me.RCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCash.Location = New System.Drawing.Point(480, 4)
        Me.RCash.Name = "RCash"
        Me.RCash.Size = New System.Drawing.Size(66, 17)
        Me.RCash.TabIndex = 5
        Me.RCash.TabStop = True
        Me.RCash.Text = "Tiền mặt"
        Me.RCash.UseVisualStyleBackColor = True
        '
        'LinkCustomer
        '
        Me.LinkCustomer.AutoSize = True
        Me.LinkCustomer.BackColor = System.Drawing.Color.Transparent
        Me.LinkCustomer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCustomer.Location = New System.Drawing.Point(4, 84)
        Me.LinkCustomer.Name = "LinkCustomer"
        Me.LinkCustomer.Size = New System.Drawing.Size(63, 13)
        Me.LinkCustomer.TabIndex = 14
        Me.LinkCustomer.TabStop = True
        Me.LinkCustomer.Text = "Khách hàng"
        Me.LinkCustomer.Visible = False
        '
        'LinkEmployee
        '
        Me.LinkEmployee.AutoSize = True
        Me.LinkEmployee.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkEmployee.Location = New System.Drawing.Point(4, 82)
        Me.LinkEmployee.Name = "LinkEmployee"
        Me.LinkEmployee.Size = New System.Drawing.Size(55, 13)
        Me.LinkEmployee.TabIndex = 15
        Me.LinkEmployee.TabStop = True
        Me.LinkEmployee.Text = "Nhân viên"
        Me.LinkEmployee.Visible = False
        '
        'txtNumID
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = Appearance18
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(102, 4)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(61, 22)
        Me.txtNumID.TabIndex = 1
        '
        'txtDateID
        '
        Appearance26.BackColor = System.Drawing.Color.LemonChiffon
        Appearance26.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = Appearance26
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(166, 4)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(123, 22)
        Me.txtDateID.TabIndex = 2
        '
        'LinkMethod
        '
        Me.LinkMethod.AutoSize = True
        Me.LinkMethod.BackColor = System.Drawing.Color.Transparent
        Me.LinkMethod.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkMethod.Location = New System.Drawing.Point(4, 57)
        Me.LinkMethod.Name = "LinkMethod"
        Me.LinkMethod.Size = New System.Drawing.Size(69, 13)
        Me.LinkMethod.TabIndex = 7
        Me.LinkMethod.Text = "Nhóm p.thức"
        Me.LinkMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Lý do chi (*)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 6)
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
        Me.Label4.Location = New System.Drawing.Point(295, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtPaymentDate
        '
        Me.dtPaymentDate.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtPaymentDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPaymentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPaymentDate.Location = New System.Drawing.Point(333, 4)
        Me.dtPaymentDate.Name = "dtPaymentDate"
        Me.dtPaymentDate.Size = New System.Drawing.Size(141, 22)
        Me.dtPaymentDate.TabIndex = 4
        '
        'cboCustomer
        '
        Me.cboCustomer.AutoEdit = False
        Me.cboCustomer.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCustomer.DisplayLayout.Appearance = Appearance20
        Me.cboCustomer.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand41.ColHeadersVisible = False
        Me.cboCustomer.DisplayLayout.BandsSerializer.Add(UltraGridBand41)
        Me.cboCustomer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCustomer.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCustomer.DisplayLayout.GroupByBox.Appearance = Appearance46
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCustomer.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance44
        Me.cboCustomer.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCustomer.DisplayLayout.GroupByBox.PromptAppearance = Appearance45
        Me.cboCustomer.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCustomer.DisplayLayout.MaxRowScrollRegions = 1
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCustomer.DisplayLayout.Override.ActiveCellAppearance = Appearance38
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCustomer.DisplayLayout.Override.ActiveRowAppearance = Appearance36
        Me.cboCustomer.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCustomer.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Me.cboCustomer.DisplayLayout.Override.CardAreaAppearance = Appearance40
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCustomer.DisplayLayout.Override.CellAppearance = Appearance34
        Me.cboCustomer.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCustomer.DisplayLayout.Override.CellPadding = 0
        Appearance6.BackColor = System.Drawing.SystemColors.Control
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCustomer.DisplayLayout.Override.GroupByRowAppearance = Appearance6
        Appearance27.TextHAlignAsString = "Left"
        Me.cboCustomer.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.cboCustomer.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCustomer.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboCustomer.DisplayLayout.Override.RowAppearance = Appearance9
        Me.cboCustomer.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCustomer.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.cboCustomer.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCustomer.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCustomer.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCustomer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboCustomer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCustomer.Location = New System.Drawing.Point(102, 81)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(372, 23)
        Me.cboCustomer.TabIndex = 17
        Me.cboCustomer.Visible = False
        '
        'cboEmployee
        '
        Me.cboEmployee.AutoEdit = False
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance105.BackColor = System.Drawing.SystemColors.Window
        Appearance105.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance105
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand43.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand43)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance67.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance67
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance60
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance110.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance110.BackColor2 = System.Drawing.SystemColors.Control
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance110.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance110
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance51
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance5
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance88.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance88
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance91
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance92
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(102, 81)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(372, 23)
        Me.cboEmployee.TabIndex = 17
        Me.cboEmployee.Visible = False
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(832, 204)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GridPayment, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(832, 204)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GridPayment
        '
        Appearance103.BackColor = System.Drawing.Color.White
        Me.GridPayment.DisplayLayout.Appearance = Appearance103
        Me.GridPayment.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand44.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand44.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand44.Override.RowAppearance = Appearance81
        Me.GridPayment.DisplayLayout.BandsSerializer.Add(UltraGridBand44)
        Me.GridPayment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridPayment.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridPayment.DisplayLayout.GroupByBox.Hidden = True
        Me.GridPayment.DisplayLayout.InterBandSpacing = 10
        Me.GridPayment.DisplayLayout.MaxColScrollRegions = 1
        Me.GridPayment.DisplayLayout.MaxRowScrollRegions = 1
        Appearance83.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridPayment.DisplayLayout.Override.ActiveCellAppearance = Appearance83
        Appearance86.BackColor = System.Drawing.Color.RoyalBlue
        Appearance86.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.FontData.BoldAsString = "True"
        Appearance86.ForeColor = System.Drawing.Color.White
        Me.GridPayment.DisplayLayout.Override.ActiveRowAppearance = Appearance86
        Me.GridPayment.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GridPayment.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridPayment.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPayment.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPayment.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance94.BackColor = System.Drawing.Color.Transparent
        Me.GridPayment.DisplayLayout.Override.CardAreaAppearance = Appearance94
        Me.GridPayment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance93.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPayment.DisplayLayout.Override.FilterCellAppearanceActive = Appearance93
        Me.GridPayment.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridPayment.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridPayment.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Like
        Me.GridPayment.DisplayLayout.Override.FilterOperatorDropDownItems = Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match
        Me.GridPayment.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance89.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPayment.DisplayLayout.Override.FilterRowAppearance = Appearance89
        Me.GridPayment.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance107.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.FontData.BoldAsString = "True"
        Appearance107.TextHAlignAsString = "Left"
        Appearance107.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridPayment.DisplayLayout.Override.HeaderAppearance = Appearance107
        Me.GridPayment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance108.BackColor = System.Drawing.Color.AliceBlue
        Me.GridPayment.DisplayLayout.Override.RowAlternateAppearance = Appearance108
        Appearance109.BackColor = System.Drawing.Color.AliceBlue
        Appearance109.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridPayment.DisplayLayout.Override.RowSelectorAppearance = Appearance109
        Me.GridPayment.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridPayment.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridPayment.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance95.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.ForeColor = System.Drawing.Color.Black
        Me.GridPayment.DisplayLayout.Override.SelectedRowAppearance = Appearance95
        Me.GridPayment.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPayment.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridPayment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridPayment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridPayment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPayment.Location = New System.Drawing.Point(294, 3)
        Me.GridPayment.Name = "GridPayment"
        Me.GridPayment.Size = New System.Drawing.Size(535, 198)
        Me.GridPayment.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.btnSelectPay)
        Me.Panel3.Controls.Add(Me.txtExchange)
        Me.Panel3.Controls.Add(Me.cboCurrency)
        Me.Panel3.Controls.Add(Me.txtPayMoney)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(285, 198)
        Me.Panel3.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Tỷ giá (*)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Đơn vị tiền tệ (*)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tiền chi (*)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelectPay
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Me.btnSelectPay.Appearance = Appearance4
        Me.btnSelectPay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectPay.Location = New System.Drawing.Point(100, 79)
        Me.btnSelectPay.Name = "btnSelectPay"
        Me.btnSelectPay.Size = New System.Drawing.Size(81, 26)
        Me.btnSelectPay.TabIndex = 6
        Me.btnSelectPay.Text = "Cập nhật"
        Me.ToolTip1.SetToolTip(Me.btnSelectPay, "Kiểm tra chương trình chiết khấu-khuyến mãi áp dụng cho phiếu xuất hàng.")
        Me.btnSelectPay.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtExchange
        '
        Appearance77.ForeColor = System.Drawing.Color.DarkRed
        Appearance77.TextHAlignAsString = "Right"
        Appearance77.TextVAlignAsString = "Middle"
        Me.txtExchange.Appearance = Appearance77
        Me.txtExchange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExchange.Location = New System.Drawing.Point(100, 54)
        Me.txtExchange.MaxLength = 50
        Me.txtExchange.Name = "txtExchange"
        Me.txtExchange.Size = New System.Drawing.Size(145, 22)
        Me.txtExchange.TabIndex = 5
        Me.txtExchange.Text = "1"
        '
        'cboCurrency
        '
        Me.cboCurrency.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCurrency.DisplayLayout.Appearance = Appearance41
        Me.cboCurrency.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand45.ColHeadersVisible = False
        Me.cboCurrency.DisplayLayout.BandsSerializer.Add(UltraGridBand45)
        Me.cboCurrency.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCurrency.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCurrency.DisplayLayout.GroupByBox.Appearance = Appearance47
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCurrency.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance48
        Me.cboCurrency.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCurrency.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.cboCurrency.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCurrency.DisplayLayout.MaxRowScrollRegions = 1
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCurrency.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCurrency.DisplayLayout.Override.ActiveRowAppearance = Appearance52
        Me.cboCurrency.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCurrency.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Me.cboCurrency.DisplayLayout.Override.CardAreaAppearance = Appearance53
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Appearance55.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCurrency.DisplayLayout.Override.CellAppearance = Appearance55
        Me.cboCurrency.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCurrency.DisplayLayout.Override.CellPadding = 0
        Appearance56.BackColor = System.Drawing.SystemColors.Control
        Appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance56.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance56.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCurrency.DisplayLayout.Override.GroupByRowAppearance = Appearance56
        Appearance43.TextHAlignAsString = "Left"
        Me.cboCurrency.DisplayLayout.Override.HeaderAppearance = Appearance43
        Me.cboCurrency.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCurrency.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.cboCurrency.DisplayLayout.Override.RowAppearance = Appearance57
        Me.cboCurrency.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance58.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCurrency.DisplayLayout.Override.TemplateAddRowAppearance = Appearance58
        Me.cboCurrency.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCurrency.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCurrency.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCurrency.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboCurrency.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboCurrency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrency.Location = New System.Drawing.Point(100, 28)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(145, 23)
        Me.cboCurrency.TabIndex = 3
        '
        'txtPayMoney
        '
        Appearance59.ForeColor = System.Drawing.Color.DarkRed
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextVAlignAsString = "Middle"
        Me.txtPayMoney.Appearance = Appearance59
        Me.txtPayMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayMoney.Location = New System.Drawing.Point(100, 3)
        Me.txtPayMoney.MaxLength = 50
        Me.txtPayMoney.Name = "txtPayMoney"
        Me.txtPayMoney.Size = New System.Drawing.Size(145, 22)
        Me.txtPayMoney.TabIndex = 1
        Me.txtPayMoney.Text = "0"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(832, 204)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(832, 204)
        Me.txtNote.TabIndex = 9
        Me.txtNote.Text = ""
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.txtSIDDebt)
        Me.UltraTabPageControl8.Controls.Add(Me.txtSID)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateEdit)
        Me.UltraTabPageControl8.Controls.Add(Me.txtIDSort)
        Me.UltraTabPageControl8.Controls.Add(Me.Label11)
        Me.UltraTabPageControl8.Controls.Add(Me.txtDateCreate)
        Me.UltraTabPageControl8.Controls.Add(Me.Label10)
        Me.UltraTabPageControl8.Controls.Add(Me.txtEditor)
        Me.UltraTabPageControl8.Controls.Add(Me.Label9)
        Me.UltraTabPageControl8.Controls.Add(Me.txtCreator)
        Me.UltraTabPageControl8.Controls.Add(Me.Label5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(832, 204)
        '
        'txtSIDDebt
        '
        Me.txtSIDDebt.Location = New System.Drawing.Point(611, 55)
        Me.txtSIDDebt.MaxLength = 50
        Me.txtSIDDebt.Name = "txtSIDDebt"
        Me.txtSIDDebt.Size = New System.Drawing.Size(53, 22)
        Me.txtSIDDebt.TabIndex = 22
        Me.txtSIDDebt.Visible = False
        '
        'txtSID
        '
        Me.txtSID.Location = New System.Drawing.Point(611, 30)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(53, 22)
        Me.txtSID.TabIndex = 20
        Me.txtSID.Visible = False
        '
        'txtDateEdit
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance1
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(343, 31)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
    End Sub

End Class
