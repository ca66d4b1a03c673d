Partial Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim AppearanceBase1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DesignerUltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim AppearanceBase4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DesignerUltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim AppearanceBase29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceBase44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        '
        'LinkObject
        '
        Me.LinkObject.Location = New System.Drawing.Point(6, 55)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(89, 13)
        Me.LinkObject.TabIndex = 3
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Nhà cung cấp (*)"
        '
        'txtInvoice
        '
        AppearanceBase1.BackColor = System.Drawing.Color.White
        AppearanceBase1.FontData.BoldAsString = "True"
        AppearanceBase1.TextHAlignAsString = "Right"
        Me.txtInvoice.Appearance = AppearanceBase1
        Me.txtInvoice.BackColor = System.Drawing.Color.White
        Me.txtInvoice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoice.Location = New System.Drawing.Point(478, 5)
        Me.txtInvoice.MaxLength = 50
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(58, 22)
        Me.txtInvoice.TabIndex = 3
        '
        'txtNumID
        '
        AppearanceBase2.BackColor = System.Drawing.Color.White
        AppearanceBase2.FontData.BoldAsString = "True"
        AppearanceBase2.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = AppearanceBase2
        Me.txtNumID.BackColor = System.Drawing.Color.White
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(95, 5)
        Me.txtNumID.MaxLength = 8
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(53, 22)
        Me.txtNumID.TabIndex = 0
        '
        'cboEmployee
        '
        Me.cboEmployee.AutoEdit = False
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        AppearanceBase3.BackColor = System.Drawing.SystemColors.Window
        AppearanceBase3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = AppearanceBase3
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        DesignerUltraGridBand1.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(DesignerUltraGridBand1)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        AppearanceBase4.BackColor = System.Drawing.SystemColors.ActiveBorder
        AppearanceBase4.BackColor2 = System.Drawing.SystemColors.ControlDark
        AppearanceBase4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        AppearanceBase4.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = AppearanceBase4
        AppearanceBase5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = AppearanceBase5
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        AppearanceBase6.BackColor = System.Drawing.SystemColors.ControlLightLight
        AppearanceBase6.BackColor2 = System.Drawing.SystemColors.Control
        AppearanceBase6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        AppearanceBase6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = AppearanceBase6
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        AppearanceBase7.BackColor = System.Drawing.SystemColors.Window
        AppearanceBase7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = AppearanceBase7
        AppearanceBase8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        AppearanceBase8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AppearanceBase8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        AppearanceBase8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = AppearanceBase8
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        AppearanceBase9.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = AppearanceBase9
        AppearanceBase10.BorderColor = System.Drawing.Color.Silver
        AppearanceBase10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = AppearanceBase10
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        AppearanceBase11.BackColor = System.Drawing.SystemColors.Control
        AppearanceBase11.BackColor2 = System.Drawing.SystemColors.ControlDark
        AppearanceBase11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        AppearanceBase11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        AppearanceBase11.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = AppearanceBase11
        AppearanceBase12.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = AppearanceBase12
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        AppearanceBase13.BackColor = System.Drawing.SystemColors.Window
        AppearanceBase13.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = AppearanceBase13
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        AppearanceBase14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = AppearanceBase14
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(95, 101)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(191, 23)
        Me.cboEmployee.TabIndex = 8
        '
        'txtDateID
        '
        AppearanceBase15.BackColor = System.Drawing.Color.LemonChiffon
        AppearanceBase15.FontData.BoldAsString = "True"
        Me.txtDateID.Appearance = AppearanceBase15
        Me.txtDateID.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(152, 5)
        Me.txtDateID.MaxLength = 50
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(83, 22)
        Me.txtDateID.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(593, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Ngày nhập"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 7)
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
        Me.Label4.Location = New System.Drawing.Point(240, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ngày"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        AppearanceBase16.BackColor = System.Drawing.Color.White
        Me.txtAddress.Appearance = AppearanceBase16
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(95, 77)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(429, 22)
        Me.txtAddress.TabIndex = 6
        Me.txtAddress.TabStop = False
        '
        'txtPhone
        '
        AppearanceBase17.BackColor = System.Drawing.Color.White
        Me.txtPhone.Appearance = AppearanceBase17
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(528, 77)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(138, 22)
        Me.txtPhone.TabIndex = 7
        Me.txtPhone.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Địa chỉ-ĐT"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(779, 132)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(779, 132)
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
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(779, 132)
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
        AppearanceBase18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = AppearanceBase18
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
        AppearanceBase19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = AppearanceBase19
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
        Me.Label10.Location = New System.Drawing.Point(254, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày lập"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        AppearanceBase20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = AppearanceBase20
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
        AppearanceBase21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = AppearanceBase21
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
        'txtSID
        '
        Me.txtSID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSID.Location = New System.Drawing.Point(38, 30)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(14, 22)
        Me.txtSID.TabIndex = 20
        Me.txtSID.Visible = False
        '
        'txtIDSort
        '
        Me.txtIDSort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDSort.Location = New System.Drawing.Point(55, 30)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(18, 22)
        Me.txtIDSort.TabIndex = 21
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        '
        'frmNewOrderReturns_Fill_Panel
        '
        Me.frmNewOrderReturns_Fill_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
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
        Me.frmNewOrderReturns_Fill_Panel.Size = New System.Drawing.Size(1001, 661)
        Me.frmNewOrderReturns_Fill_Panel.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.grbProductDetail)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 292)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(778, 167)
        Me.Panel3.TabIndex = 38
        '
        'grbProductDetail
        '
        AppearanceBase22.BackColor = System.Drawing.Color.Transparent
        Me.grbProductDetail.Appearance = AppearanceBase22
        Me.grbProductDetail.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        AppearanceBase23.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProductDetail.ContentAreaAppearance = AppearanceBase23
        Me.grbProductDetail.ContentPadding.Bottom = 3
        Me.grbProductDetail.ContentPadding.Top = 3
        Me.grbProductDetail.Controls.Add(Me.gridStore)
        Me.grbProductDetail.Controls.Add(Me.GridUnit)
        Me.grbProductDetail.Controls.Add(Me.grid)
        Me.grbProductDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProductDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbProductDetail.HeaderPosition = CType(2, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.grbProductDetail.Location = New System.Drawing.Point(0, 0)
        Me.grbProductDetail.Name = "grbProductDetail"
        Me.grbProductDetail.Size = New System.Drawing.Size(778, 167)
        Me.grbProductDetail.TabIndex = 0
        Me.grbProductDetail.Text = "Danh sách hàng trả"
        '
        'gridStore
        '
        AppearanceBase24.BackColor = System.Drawing.Color.White
        AppearanceBase24.ForeColor = System.Drawing.Color.Navy
        Me.gridStore.DisplayLayout.Appearance = AppearanceBase24
        Me.gridStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.gridStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.gridStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        AppearanceBase25.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        AppearanceBase25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        AppearanceBase25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gridStore.DisplayLayout.Override.HeaderAppearance = AppearanceBase25
        Me.gridStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridStore.Location = New System.Drawing.Point(306, 60)
        Me.gridStore.Name = "gridStore"
        Me.gridStore.Size = New System.Drawing.Size(167, 47)
        Me.gridStore.TabIndex = 6
        Me.gridStore.Text = "UltraDropDown1"
        Me.gridStore.Visible = False
        '
        'GridUnit
        '
        AppearanceBase26.BackColor = System.Drawing.Color.White
        AppearanceBase26.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = AppearanceBase26
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        AppearanceBase27.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        AppearanceBase27.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        AppearanceBase27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridUnit.DisplayLayout.Override.HeaderAppearance = AppearanceBase27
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
        AppearanceBase28.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = AppearanceBase28
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        DesignerUltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        DesignerUltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        AppearanceBase29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        DesignerUltraGridBand2.Override.RowAppearance = AppearanceBase29
        Me.grid.DisplayLayout.BandsSerializer.Add(DesignerUltraGridBand2)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        AppearanceBase30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = AppearanceBase30
        AppearanceBase31.BackColor = System.Drawing.Color.RoyalBlue
        AppearanceBase31.BackColor2 = System.Drawing.Color.CornflowerBlue
        AppearanceBase31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        AppearanceBase31.FontData.BoldAsString = "True"
        AppearanceBase31.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = AppearanceBase31
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        AppearanceBase32.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = AppearanceBase32
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        AppearanceBase33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = AppearanceBase33
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        AppearanceBase34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = AppearanceBase34
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        AppearanceBase35.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        AppearanceBase35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        AppearanceBase35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        AppearanceBase35.FontData.BoldAsString = "True"
        AppearanceBase35.TextHAlignAsString = "Left"
        AppearanceBase35.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.grid.DisplayLayout.Override.HeaderAppearance = AppearanceBase35
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        AppearanceBase36.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = AppearanceBase36
        AppearanceBase37.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        AppearanceBase37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        AppearanceBase37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = AppearanceBase37
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = CType(2, Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle)
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        AppearanceBase38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        AppearanceBase38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AppearanceBase38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        AppearanceBase38.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = AppearanceBase38
        Me.grid.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(1, 20)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(776, 143)
        Me.grid.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.grid, "Danh sách hàng xuất trả")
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
        Me.PanelSearch.Size = New System.Drawing.Size(778, 65)
        Me.PanelSearch.TabIndex = 37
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
        Me.txtBarcode.Size = New System.Drawing.Size(471, 55)
        Me.txtBarcode.TabIndex = 2
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(568, 5)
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
        Me.Panel7.Controls.Add(Me.txtPrice)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(573, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(155, 55)
        Me.Panel7.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(57, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(3, 27)
        Me.Panel4.TabIndex = 5
        '
        'txtQuantity
        '
        AppearanceBase39.BorderColor = System.Drawing.Color.Red
        AppearanceBase39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        AppearanceBase39.TextHAlignAsString = "Right"
        AppearanceBase39.TextVAlignAsString = "Middle"
        Me.txtQuantity.Appearance = AppearanceBase39
        Me.txtQuantity.AutoSize = False
        Me.txtQuantity.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtQuantity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(0, 0)
        Me.txtQuantity.MaxLength = 50
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(57, 27)
        Me.txtQuantity.TabIndex = 1
        Me.txtQuantity.Text = "1"
        '
        'lblton
        '
        AppearanceBase40.BackColor = System.Drawing.Color.LemonChiffon
        AppearanceBase40.BorderColor = System.Drawing.Color.DarkGray
        AppearanceBase40.ForeColor = System.Drawing.Color.Red
        AppearanceBase40.TextHAlignAsString = "Right"
        AppearanceBase40.TextVAlignAsString = "Middle"
        Me.lblton.Appearance = AppearanceBase40
        Me.lblton.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblton.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblton.Location = New System.Drawing.Point(60, 0)
        Me.lblton.Name = "lblton"
        Me.lblton.Size = New System.Drawing.Size(95, 27)
        Me.lblton.TabIndex = 4
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel11.Location = New System.Drawing.Point(0, 27)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(155, 3)
        Me.Panel11.TabIndex = 0
        '
        'txtPrice
        '
        AppearanceBase41.BorderColor = System.Drawing.Color.Red
        AppearanceBase41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        AppearanceBase41.TextHAlignAsString = "Right"
        AppearanceBase41.TextVAlignAsString = "Middle"
        Me.txtPrice.Appearance = AppearanceBase41
        Me.txtPrice.AutoSize = False
        Me.txtPrice.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtPrice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.Location = New System.Drawing.Point(0, 30)
        Me.txtPrice.MaxLength = 50
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(155, 25)
        Me.txtPrice.TabIndex = 3
        Me.txtPrice.Text = "0"
        '
        'Panel9
        '
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(728, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(5, 55)
        Me.Panel9.TabIndex = 2
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnAdd)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(733, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(45, 55)
        Me.Panel8.TabIndex = 3
        '
        'btnAdd
        '
        AppearanceBase42.BackColor = System.Drawing.Color.LightSteelBlue
        AppearanceBase42.BackColor2 = System.Drawing.Color.White
        AppearanceBase42.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        AppearanceBase42.BorderColor = System.Drawing.Color.LightSteelBlue
        AppearanceBase42.FontData.BoldAsString = "True"
        AppearanceBase42.Image = My.Resources.Resources.down
        AppearanceBase42.ImageHAlign = Infragistics.Win.HAlign.Center
        AppearanceBase42.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = AppearanceBase42
        Me.btnAdd.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        AppearanceBase43.BackColor = System.Drawing.Color.Yellow
        AppearanceBase43.BackColor2 = System.Drawing.Color.White
        AppearanceBase43.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAdd.HotTrackAppearance = AppearanceBase43
        Me.btnAdd.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAdd.Location = New System.Drawing.Point(0, 0)
        Me.btnAdd.Name = "btnAdd"
        AppearanceBase44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AppearanceBase44.BackColor2 = System.Drawing.Color.White
        AppearanceBase44.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnAdd.PressedAppearance = AppearanceBase44
        Me.btnAdd.Size = New System.Drawing.Size(45, 55)
        Me.btnAdd.TabIndex = 4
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
    End Sub
End Class
