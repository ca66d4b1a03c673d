Partial Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab30 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab28 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab29 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbProduct.Location = New System.Drawing.Point(10, 5)
        Me.lbProduct.Name = "lbProduct"
        Me.lbProduct.Size = New System.Drawing.Size(75, 43)
        Me.lbProduct.TabIndex = 26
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
        Me.Panel2.Size = New System.Drawing.Size(778, 155)
        Me.Panel2.TabIndex = 36
        '
        'chkNoFilterProduct
        '
        Me.chkNoFilterProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Appearance = Appearance31
        Me.chkNoFilterProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNoFilterProduct.Location = New System.Drawing.Point(618, 1)
        Me.chkNoFilterProduct.Name = "chkNoFilterProduct"
        Me.chkNoFilterProduct.Size = New System.Drawing.Size(155, 19)
        Me.chkNoFilterProduct.TabIndex = 5
        Me.chkNoFilterProduct.Text = "Không dùng DS hàng hóa"
        '
        'UltraTabControl2
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance32
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(778, 155)
        Me.UltraTabControl2.Style = CType(4, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 0
        Appearance22.BackColor = System.Drawing.Color.Transparent
        UltraTab30.Appearance = Appearance22
        UltraTab30.Key = "001"
        UltraTab30.TabPage = Me.UltraTabPageControl5
        UltraTab30.Text = "Thông tin trả hàng"
        UltraTab28.Key = "003"
        UltraTab28.TabPage = Me.UltraTabPageControl7
        UltraTab28.Text = "Ghi chú"
        Appearance3.BackColor = System.Drawing.Color.Transparent
        UltraTab29.Appearance = Appearance3
        UltraTab29.Key = "004"
        UltraTab29.TabPage = Me.UltraTabPageControl8
        UltraTab29.Text = "Theo dõi"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab30, UltraTab28, UltraTab29})
        Me.UltraTabControl2.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(774, 132)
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
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(778, 0)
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
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(778, 0)
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 155)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(778, 0)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.PanelPayMent)
        Me.Panel5.Controls.Add(Me.chkIsDebt)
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
        Me.Panel5.Controls.Add(Me.txtSIDFromHQ)
        Me.Panel5.Controls.Add(Me.txtSID)
        Me.Panel5.Controls.Add(Me.txtTotalDiscount)
        Me.Panel5.Controls.Add(Me.txtIDSort)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 459)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(778, 166)
        Me.Panel5.TabIndex = 0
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
        Me.PanelPayMent.Controls.Add(Me.Label17)
        Me.PanelPayMent.Controls.Add(Me.chCathe)
        Me.PanelPayMent.Controls.Add(Me.chChuyenkhoan)
        Me.PanelPayMent.Controls.Add(Me.txtchuyenkhoan)
        Me.PanelPayMent.Controls.Add(Me.chTienmat)
        Me.PanelPayMent.Controls.Add(Me.txtThanhtoan)
        Me.PanelPayMent.Controls.Add(Me.cboCurrTM)
        Me.PanelPayMent.Controls.Add(Me.Label24)
        Me.PanelPayMent.Controls.Add(Me.txtTienmat)
        Me.PanelPayMent.Location = New System.Drawing.Point(5, 25)
        Me.PanelPayMent.Name = "PanelPayMent"
        Me.PanelPayMent.Size = New System.Drawing.Size(436, 134)
        Me.PanelPayMent.TabIndex = 43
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
        Appearance11.BackColor = System.Drawing.Color.LemonChiffon
        Appearance11.ForeColor = System.Drawing.Color.DarkRed
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.txtExchangeVND.Appearance = Appearance11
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
        Appearance90.BackColor = System.Drawing.Color.LemonChiffon
        Appearance90.ForeColor = System.Drawing.Color.DarkRed
        Appearance90.TextHAlignAsString = "Right"
        Appearance90.TextVAlignAsString = "Middle"
        Me.txttienTTCK.Appearance = Appearance90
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
        Appearance34.BackColor = System.Drawing.Color.Red
        Appearance34.ForeColor = System.Drawing.Color.Yellow
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.txtCongno.Appearance = Appearance34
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
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.ForeColor = System.Drawing.Color.DarkRed
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.txtPhicathe.Appearance = Appearance36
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
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(189, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Tài khoản"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Appearance38.BackColor = System.Drawing.Color.LemonChiffon
        Appearance38.ForeColor = System.Drawing.Color.DarkRed
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.txtchuyenkhoan.Appearance = Appearance38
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
        Appearance40.BackColor = System.Drawing.Color.LemonChiffon
        Appearance40.ForeColor = System.Drawing.Color.DarkRed
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.txtThanhtoan.Appearance = Appearance40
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
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(187, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Thanh toán"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTienmat
        '
        Me.txtTienmat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance39.BackColor = System.Drawing.Color.LemonChiffon
        Appearance39.ForeColor = System.Drawing.Color.DarkRed
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.txtTienmat.Appearance = Appearance39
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
        'chkIsDebt
        '
        Me.chkIsDebt.AutoSize = True
        Me.chkIsDebt.Location = New System.Drawing.Point(15, 2)
        Me.chkIsDebt.Name = "chkIsDebt"
        Me.chkIsDebt.Size = New System.Drawing.Size(239, 17)
        Me.chkIsDebt.TabIndex = 42
        Me.chkIsDebt.Text = "Phát sinh thanh toán / Cấn trừ theo công nợ"
        Me.chkIsDebt.UseVisualStyleBackColor = True
        '
        'LabelCurEndTotal
        '
        Me.LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurEndTotal.AutoSize = True
        Me.LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurEndTotal.Location = New System.Drawing.Point(738, 93)
        Me.LabelCurEndTotal.Name = "LabelCurEndTotal"
        Me.LabelCurEndTotal.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurEndTotal.TabIndex = 41
        Me.LabelCurEndTotal.Text = "VND"
        Me.LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurPercent
        '
        Me.LabelCurPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurPercent.AutoSize = True
        Me.LabelCurPercent.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurPercent.Location = New System.Drawing.Point(738, 66)
        Me.LabelCurPercent.Name = "LabelCurPercent"
        Me.LabelCurPercent.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurPercent.TabIndex = 38
        Me.LabelCurPercent.Text = "VND"
        Me.LabelCurPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurTax
        '
        Me.LabelCurTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTax.AutoSize = True
        Me.LabelCurTax.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTax.Location = New System.Drawing.Point(738, 38)
        Me.LabelCurTax.Name = "LabelCurTax"
        Me.LabelCurTax.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurTax.TabIndex = 35
        Me.LabelCurTax.Text = "VND"
        Me.LabelCurTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurTotalDiscount
        '
        Me.LabelCurTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTotalDiscount.AutoSize = True
        Me.LabelCurTotalDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTotalDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTotalDiscount.Location = New System.Drawing.Point(738, 11)
        Me.LabelCurTotalDiscount.Name = "LabelCurTotalDiscount"
        Me.LabelCurTotalDiscount.Size = New System.Drawing.Size(32, 16)
        Me.LabelCurTotalDiscount.TabIndex = 31
        Me.LabelCurTotalDiscount.Text = "VND"
        Me.LabelCurTotalDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(612, 64)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(20, 16)
        Me.Label49.TabIndex = 37
        Me.Label49.Text = "%"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(612, 37)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 16)
        Me.Label48.TabIndex = 33
        Me.Label48.Text = "%"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTax
        '
        Me.cboTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.ForeColor = System.Drawing.Color.DarkRed
        Appearance44.TextHAlignAsString = "Right"
        Me.cboTax.Appearance = Appearance44
        Me.cboTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance41.FontData.SizeInPoints = 12.0!
        Appearance41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance41.TextHAlignAsString = "Right"
        Me.cboTax.ItemAppearance = Appearance41
        Me.cboTax.Location = New System.Drawing.Point(545, 33)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(65, 25)
        Me.cboTax.SyncWithCurrencyManager = False
        Me.cboTax.TabIndex = 1
        '
        'txtMPercent
        '
        Me.txtMPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.ForeColor = System.Drawing.Color.DarkRed
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtMPercent.Appearance = Appearance6
        Me.txtMPercent.BackColor = System.Drawing.Color.White
        Me.txtMPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPercent.Location = New System.Drawing.Point(635, 60)
        Me.txtMPercent.MaxLength = 50
        Me.txtMPercent.Name = "txtMPercent"
        Me.txtMPercent.Size = New System.Drawing.Size(100, 25)
        Me.txtMPercent.TabIndex = 2
        Me.txtMPercent.Text = "0"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(468, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 16)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Tiền thuế"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalTax
        '
        Me.txtTotalTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.LemonChiffon
        Appearance1.ForeColor = System.Drawing.Color.DarkRed
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtTotalTax.Appearance = Appearance1
        Me.txtTotalTax.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalTax.Location = New System.Drawing.Point(635, 33)
        Me.txtTotalTax.MaxLength = 50
        Me.txtTotalTax.Name = "txtTotalTax"
        Me.txtTotalTax.ReadOnly = True
        Me.txtTotalTax.Size = New System.Drawing.Size(100, 25)
        Me.txtTotalTax.TabIndex = 34
        Me.txtTotalTax.Text = "0"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(467, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 16)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Tổng cộng"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEndTotal
        '
        Me.txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Red
        Appearance5.ForeColor = System.Drawing.Color.Yellow
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtEndTotal.Appearance = Appearance5
        Me.txtEndTotal.BackColor = System.Drawing.Color.Red
        Me.txtEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTotal.Location = New System.Drawing.Point(545, 87)
        Me.txtEndTotal.MaxLength = 50
        Me.txtEndTotal.Name = "txtEndTotal"
        Me.txtEndTotal.ReadOnly = True
        Me.txtEndTotal.Size = New System.Drawing.Size(190, 25)
        Me.txtEndTotal.TabIndex = 40
        Me.txtEndTotal.TabStop = False
        Me.txtEndTotal.Text = "0"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(468, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 16)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Giảm giá"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPercent
        '
        Me.txtPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.ForeColor = System.Drawing.Color.DarkRed
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.txtPercent.Appearance = Appearance43
        Me.txtPercent.BackColor = System.Drawing.Color.White
        Me.txtPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercent.Location = New System.Drawing.Point(545, 60)
        Me.txtPercent.MaxLength = 50
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.Size = New System.Drawing.Size(65, 25)
        Me.txtPercent.TabIndex = 0
        Me.txtPercent.Text = "0"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(468, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 16)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Thành tiền "
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSIDFromHQ
        '
        Me.txtSIDFromHQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSIDFromHQ.Location = New System.Drawing.Point(112, 30)
        Me.txtSIDFromHQ.MaxLength = 50
        Me.txtSIDFromHQ.Name = "txtSIDFromHQ"
        Me.txtSIDFromHQ.Size = New System.Drawing.Size(14, 22)
        Me.txtSIDFromHQ.TabIndex = 20
        Me.txtSIDFromHQ.Visible = False
        '
        'txtTotalDiscount
        '
        Me.txtTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance47.BackColor = System.Drawing.Color.LemonChiffon
        Appearance47.ForeColor = System.Drawing.Color.DarkRed
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.txtTotalDiscount.Appearance = Appearance47
        Me.txtTotalDiscount.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDiscount.Location = New System.Drawing.Point(545, 6)
        Me.txtTotalDiscount.MaxLength = 50
        Me.txtTotalDiscount.Name = "txtTotalDiscount"
        Me.txtTotalDiscount.ReadOnly = True
        Me.txtTotalDiscount.Size = New System.Drawing.Size(190, 25)
        Me.txtTotalDiscount.TabIndex = 30
        Me.txtTotalDiscount.TabStop = False
        Me.txtTotalDiscount.Text = "0"
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.GroupListProduct
        Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(778, 72)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 0
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'GroupListProduct
        '
        Appearance57.BackColor = System.Drawing.Color.Transparent
        Me.GroupListProduct.Appearance = Appearance57
        Me.GroupListProduct.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupListProduct.ContentPadding.Top = 3
        Me.GroupListProduct.Controls.Add(Me.GridProduct)
        Me.GroupListProduct.Controls.Add(Me.Panel15)
        Me.GroupListProduct.Controls.Add(Me.cboGroup)
        Me.GroupListProduct.Controls.Add(Me.Label1)
        Me.GroupListProduct.Controls.Add(Me.cboStore)
    End Sub

End Class
