Partial Class FrmNewImports
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim uToolNote_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("uToolNote")
        Dim TextColor3 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("TextColor")
        Dim Bold64 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Italic64 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim Underline64 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "")
        Dim Left64 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Left", "")
        Dim Center64 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Center", "")
        Dim Right64 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Right", "")
        Dim TextColor4 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("TextColor")
        Dim Bold11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Italic11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Underline11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "")
        Dim Left11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Left", "")
        Dim Center11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Center", "")
        Dim Right11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Right", "")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Panel2.Location = New System.Drawing.Point(441, 0)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(247, 129)
        Panel2.TabIndex = 9
        Appearance105.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtEditor.Appearance = Appearance105
        txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtEditor.Location = New System.Drawing.Point(91, 55)
        txtEditor.MaxLength = 50
        txtEditor.Name = "txtEditor"
        txtEditor.ReadOnly = True
        txtEditor.Size = New System.Drawing.Size(150, 22)
        txtEditor.TabIndex = 5
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Location = New System.Drawing.Point(3, 6)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(54, 13)
        Label5.TabIndex = 0
        Label5.Text = "Người tạo"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Appearance106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtDateEdit.Appearance = Appearance106
        txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtDateEdit.Location = New System.Drawing.Point(91, 80)
        txtDateEdit.MaxLength = 50
        txtDateEdit.Name = "txtDateEdit"
        txtDateEdit.ReadOnly = True
        txtDateEdit.Size = New System.Drawing.Size(150, 22)
        txtDateEdit.TabIndex = 7
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtCreator.Appearance = Appearance107
        txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtCreator.Location = New System.Drawing.Point(91, 5)
        txtCreator.MaxLength = 50
        txtCreator.Name = "txtCreator"
        txtCreator.ReadOnly = True
        txtCreator.Size = New System.Drawing.Size(150, 22)
        txtCreator.TabIndex = 1
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Location = New System.Drawing.Point(3, 81)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(83, 13)
        Label11.TabIndex = 6
        Label11.Text = "Ngày hiệu chỉnh"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Location = New System.Drawing.Point(3, 57)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(86, 13)
        Label9.TabIndex = 4
        Label9.Text = "Người hiệu chỉnh"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Appearance108.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtDateCreate.Appearance = Appearance108
        txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtDateCreate.Location = New System.Drawing.Point(91, 30)
        txtDateCreate.MaxLength = 50
        txtDateCreate.Name = "txtDateCreate"
        txtDateCreate.ReadOnly = True
        txtDateCreate.Size = New System.Drawing.Size(150, 22)
        txtDateCreate.TabIndex = 3
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Location = New System.Drawing.Point(3, 31)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(51, 13)
        Label10.TabIndex = 2
        Label10.Text = "Ngày tạo"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Appearance109.BackColor = System.Drawing.Color.AliceBlue
        uToolNote.Appearance = Appearance109
        uToolNote.DesignerFlags = 1
        uToolNote.ShowFullMenusDelay = 500
        uToolNote_Toolbar.DockedColumn = 0
        uToolNote_Toolbar.DockedRow = 0
        uToolNote_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TextColor3, Bold64, Italic64, Underline64, Left64, Center64, Right64})
        uToolNote_Toolbar.Text = "uToolNote"
        uToolNote.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {uToolNote_Toolbar})
        TextColor4.SharedProps.Caption = "TextColor"
        Appearance112.FontData.BoldAsString = "True"
        Bold11.SharedProps.AppearancesSmall.Appearance = Appearance112
        Bold11.SharedProps.Caption = "B"
        Bold11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance113.FontData.ItalicAsString = "True"
        Italic11.SharedProps.AppearancesSmall.Appearance = Appearance113
        Italic11.SharedProps.Caption = "I"
        Italic11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Underline11.SharedProps.Caption = "&U"
        Underline11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Left11.SharedProps.Caption = "Left"
        Left11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Center11.SharedProps.Caption = "Center"
        Center11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Right11.SharedProps.Caption = "Right"
        Right11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        uToolNote.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TextColor4, Bold11, Italic11, Underline11, Left11, Center11, Right11})
        txtPurchaseIDchar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPurchaseIDchar.Location = New System.Drawing.Point(319, 10)
        txtPurchaseIDchar.MaxLength = 50
        txtPurchaseIDchar.Name = "txtPurchaseIDchar"
        txtPurchaseIDchar.Size = New System.Drawing.Size(36, 22)
        txtPurchaseIDchar.TabIndex = 21
        txtPurchaseIDchar.Visible = False
        Panel1.BackColor = System.Drawing.Color.Transparent
        Panel1.Controls.Add(grbProductDetail)
        Panel1.Controls.Add(PanelSearch)
        Panel1.Controls.Add(GroupDetail)
        Panel1.Controls.Add(CollapsibleSplitter1)
        Panel1.Controls.Add(GroupListProduct)
        Panel1.Controls.Add(GroupBottom)
        Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Panel1.Location = New System.Drawing.Point(0, 46)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(1009, 633)
        Panel1.TabIndex = 0
        grbProductDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.OfficeCategoryEdge
        Appearance32.BorderColor = System.Drawing.SystemColors.ActiveCaption
        grbProductDetail.ContentAreaAppearance = Appearance32
        grbProductDetail.ContentPadding.Bottom = 3
        grbProductDetail.ContentPadding.Top = 3
        grbProductDetail.Controls.Add(TabProduct)
        grbProductDetail.Controls.Add(Panel12)
        grbProductDetail.Dock = System.Windows.Forms.DockStyle.Fill
        grbProductDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grbProductDetail.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomLeft
        grbProductDetail.Location = New System.Drawing.Point(0, 247)
        grbProductDetail.Name = "grbProductDetail"
        grbProductDetail.Size = New System.Drawing.Size(786, 350)
        grbProductDetail.TabIndex = 2
        grbProductDetail.Text = "Danh sách hàng nhập"
        Appearance22.BackColor = System.Drawing.Color.Transparent
        TabProduct.Appearance = Appearance22
        TabProduct.Controls.Add(UltraTabSharedControlsPage1)
        TabProduct.Controls.Add(UltraTabPageControl1)
        TabProduct.Controls.Add(UltraTabPageControl2)
        TabProduct.Dock = System.Windows.Forms.DockStyle.Fill
        TabProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabProduct.Location = New System.Drawing.Point(1, 20)
        TabProduct.Name = "TabProduct"
        TabProduct.SharedControlsPage = UltraTabSharedControlsPage1
        TabProduct.Size = New System.Drawing.Size(784, 208)
        TabProduct.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        TabProduct.TabIndex = 2
        UltraTab3.Key = "001"
        UltraTab3.TabPage = UltraTabPageControl1
        UltraTab3.Text = "Hàng nhập"
        UltraTab4.Key = "002"
        UltraTab4.TabPage = UltraTabPageControl2
        UltraTab4.Text = "Thông tin khuyến mãi"
        TabProduct.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        TabProduct.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        UltraTabSharedControlsPage1.Size = New System.Drawing.Size(780, 185)
        Panel12.BackColor = System.Drawing.Color.Transparent
        Panel12.Controls.Add(bntIncome)
        Panel12.Controls.Add(UltraGroupBox2)
        Panel12.Controls.Add(txtS_IDFromHQ)
        Panel12.Controls.Add(txtPurchaseIDchar)
        Panel12.Controls.Add(GroupCash)
        Panel12.Controls.Add(LabelCurEndTotal)
        Panel12.Controls.Add(LabelCurPercent)
        Panel12.Controls.Add(LabelCurTax)
        Panel12.Controls.Add(LabelCurTotalDiscount)
        Panel12.Controls.Add(Label49)
        Panel12.Controls.Add(Label48)
        Panel12.Controls.Add(cboTax)
        Panel12.Controls.Add(txtMPercent)
        Panel12.Controls.Add(Label7)
        Panel12.Controls.Add(txtTotalTax)
        Panel12.Controls.Add(Label12)
        Panel12.Controls.Add(txtEndTotal)
        Panel12.Controls.Add(Label19)
        Panel12.Controls.Add(txtPercent)
        Panel12.Controls.Add(Label18)
        Panel12.Controls.Add(txtTotalDiscount)
        Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel12.Location = New System.Drawing.Point(1, 228)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(784, 118)
        Panel12.TabIndex = 1
        UltraGroupBox2.Controls.Add(RCash)
        UltraGroupBox2.Controls.Add(RPreCash)
        UltraGroupBox2.Controls.Add(RDept)
        UltraGroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraGroupBox2.Location = New System.Drawing.Point(11, 9)
        UltraGroupBox2.Name = "UltraGroupBox2"
        UltraGroupBox2.Size = New System.Drawing.Size(260, 34)
        UltraGroupBox2.TabIndex = 0
        RCash.AutoSize = True
        RCash.BackColor = System.Drawing.Color.Transparent
        RCash.Location = New System.Drawing.Point(6, 8)
        RCash.Name = "RCash"
        RCash.Size = New System.Drawing.Size(65, 18)
        RCash.TabIndex = 0
        RCash.Text = "Tiền mặt"
        RCash.UseVisualStyleBackColor = False
        RPreCash.AutoSize = True
        RPreCash.BackColor = System.Drawing.Color.Transparent
        RPreCash.Location = New System.Drawing.Point(77, 8)
        RPreCash.Name = "RPreCash"
        RPreCash.Size = New System.Drawing.Size(109, 18)
        RPreCash.TabIndex = 1
        RPreCash.Text = "Thanh toán trước"
        RPreCash.UseVisualStyleBackColor = False
        RDept.AutoSize = True
        RDept.BackColor = System.Drawing.Color.Transparent
        RDept.Checked = True
        RDept.Location = New System.Drawing.Point(192, 8)
        RDept.Name = "RDept"
        RDept.Size = New System.Drawing.Size(66, 18)
        RDept.TabIndex = 2
        RDept.TabStop = True
        RDept.Text = "Công nợ"
        RDept.UseVisualStyleBackColor = False
        txtS_IDFromHQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtS_IDFromHQ.Location = New System.Drawing.Point(277, 10)
        txtS_IDFromHQ.MaxLength = 50
        txtS_IDFromHQ.Name = "txtS_IDFromHQ"
        txtS_IDFromHQ.Size = New System.Drawing.Size(36, 22)
        txtS_IDFromHQ.TabIndex = 21
        txtS_IDFromHQ.Visible = False
        GroupCash.Controls.Add(lbDeposit)
        GroupCash.Controls.Add(RFromDeposit)
        GroupCash.Controls.Add(Label14)
        GroupCash.Controls.Add(RToDeposit)
        GroupCash.Controls.Add(txtMoney)
        GroupCash.Controls.Add(LabelCurMoney)
        GroupCash.Controls.Add(RPayCash)
        GroupCash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupCash.Location = New System.Drawing.Point(9, 46)
        GroupCash.Name = "GroupCash"
        GroupCash.Size = New System.Drawing.Size(324, 61)
        GroupCash.TabIndex = 1
        GroupCash.Visible = False
        lbDeposit.AutoSize = True
        lbDeposit.Location = New System.Drawing.Point(266, 10)
        lbDeposit.Name = "lbDeposit"
        lbDeposit.Size = New System.Drawing.Size(31, 14)
        lbDeposit.TabIndex = 32
        lbDeposit.Text = "0000"
        lbDeposit.Visible = False
        RFromDeposit.AutoSize = True
        RFromDeposit.BackColor = System.Drawing.Color.Transparent
        RFromDeposit.Location = New System.Drawing.Point(154, 8)
        RFromDeposit.Name = "RFromDeposit"
        RFromDeposit.Size = New System.Drawing.Size(108, 18)
        RFromDeposit.TabIndex = 31
        RFromDeposit.Text = "Chi trả từ đặt cọc"
        RFromDeposit.UseVisualStyleBackColor = False
        Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(5, 35)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(79, 16)
        Label14.TabIndex = 30
        Label14.Text = "Giá trị"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        RToDeposit.AutoSize = True
        RToDeposit.BackColor = System.Drawing.Color.Transparent
        RToDeposit.Location = New System.Drawing.Point(83, 8)
        RToDeposit.Name = "RToDeposit"
        RToDeposit.Size = New System.Drawing.Size(63, 18)
        RToDeposit.TabIndex = 1
        RToDeposit.Text = "Đặt cọc"
        RToDeposit.UseVisualStyleBackColor = False
        Appearance4.ForeColor = System.Drawing.Color.DarkRed
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        txtMoney.Appearance = Appearance4
        txtMoney.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMoney.Location = New System.Drawing.Point(104, 32)
        txtMoney.MaxLength = 20
        txtMoney.Name = "txtMoney"
        txtMoney.Size = New System.Drawing.Size(130, 23)
        txtMoney.TabIndex = 2
        txtMoney.Text = "0"
        LabelCurMoney.AutoSize = True
        LabelCurMoney.BackColor = System.Drawing.Color.Transparent
        LabelCurMoney.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelCurMoney.Location = New System.Drawing.Point(240, 35)
        LabelCurMoney.Name = "LabelCurMoney"
        LabelCurMoney.Size = New System.Drawing.Size(32, 16)
        LabelCurMoney.TabIndex = 29
        LabelCurMoney.Text = "VND"
        LabelCurMoney.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        RPayCash.AutoSize = True
        RPayCash.BackColor = System.Drawing.Color.Transparent
        RPayCash.Location = New System.Drawing.Point(6, 8)
        RPayCash.Name = "RPayCash"
        RPayCash.Size = New System.Drawing.Size(65, 18)
        RPayCash.TabIndex = 0
        RPayCash.Text = "Tiền mặt"
        RPayCash.UseVisualStyleBackColor = False
        LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LabelCurEndTotal.AutoSize = True
        LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelCurEndTotal.Location = New System.Drawing.Point(755, 92)
        LabelCurEndTotal.Name = "LabelCurEndTotal"
        LabelCurEndTotal.Size = New System.Drawing.Size(32, 16)
        LabelCurEndTotal.TabIndex = 25
        LabelCurEndTotal.Text = "VND"
        LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LabelCurPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LabelCurPercent.AutoSize = True
        LabelCurPercent.BackColor = System.Drawing.Color.Transparent
        LabelCurPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelCurPercent.Location = New System.Drawing.Point(755, 64)
        LabelCurPercent.Name = "LabelCurPercent"
        LabelCurPercent.Size = New System.Drawing.Size(32, 16)
        LabelCurPercent.TabIndex = 22
        LabelCurPercent.Text = "VND"
        LabelCurPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LabelCurTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LabelCurTax.AutoSize = True
        LabelCurTax.BackColor = System.Drawing.Color.Transparent
        LabelCurTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelCurTax.Location = New System.Drawing.Point(755, 38)
        LabelCurTax.Name = "LabelCurTax"
        LabelCurTax.Size = New System.Drawing.Size(32, 16)
        LabelCurTax.TabIndex = 17
        LabelCurTax.Text = "VND"
        LabelCurTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LabelCurTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LabelCurTotalDiscount.AutoSize = True
        LabelCurTotalDiscount.BackColor = System.Drawing.Color.Transparent
        LabelCurTotalDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelCurTotalDiscount.Location = New System.Drawing.Point(755, 12)
        LabelCurTotalDiscount.Name = "LabelCurTotalDiscount"
        LabelCurTotalDiscount.Size = New System.Drawing.Size(32, 16)
        LabelCurTotalDiscount.TabIndex = 12
        LabelCurTotalDiscount.Text = "VND"
        LabelCurTotalDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label49.AutoSize = True
        Label49.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.Location = New System.Drawing.Point(629, 65)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(20, 16)
        Label49.TabIndex = 20
        Label49.Text = "%"
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label48.AutoSize = True
        Label48.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New System.Drawing.Point(628, 37)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(20, 16)
        Label48.TabIndex = 15
        Label48.Text = "%"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        cboTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.ForeColor = System.Drawing.Color.DarkRed
        Appearance7.TextHAlignAsString = "Right"
        cboTax.Appearance = Appearance7
        cboTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance17.FontData.SizeInPoints = 12.0!
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance17.TextHAlignAsString = "Right"
        cboTax.ItemAppearance = Appearance17
        cboTax.Location = New System.Drawing.Point(560, 33)
        cboTax.Name = "cboTax"
        cboTax.Size = New System.Drawing.Size(65, 25)
        cboTax.SyncWithCurrencyManager = False
        cboTax.TabIndex = 3
        txtMPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.ForeColor = System.Drawing.Color.DarkRed
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        txtMPercent.Appearance = Appearance9
        txtMPercent.BackColor = System.Drawing.Color.White
        txtMPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMPercent.Location = New System.Drawing.Point(652, 60)
        txtMPercent.MaxLength = 20
        txtMPercent.Name = "txtMPercent"
        txtMPercent.Size = New System.Drawing.Size(100, 25)
        txtMPercent.TabIndex = 5
        txtMPercent.Text = "0"
        Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(439, 38)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(117, 20)
        Label7.TabIndex = 13
        Label7.Text = "Tiền thuế"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        txtTotalTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.Color.LemonChiffon
        Appearance18.ForeColor = System.Drawing.Color.DarkRed
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        txtTotalTax.Appearance = Appearance18
        txtTotalTax.BackColor = System.Drawing.Color.LemonChiffon
        txtTotalTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTotalTax.Location = New System.Drawing.Point(652, 33)
        txtTotalTax.MaxLength = 50
        txtTotalTax.Name = "txtTotalTax"
        txtTotalTax.Size = New System.Drawing.Size(100, 25)
        txtTotalTax.TabIndex = 16
        txtTotalTax.Text = "0"
        Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.DarkRed
        Label12.Location = New System.Drawing.Point(436, 91)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(121, 16)
        Label12.TabIndex = 23
        Label12.Text = "Tổng cộng"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.Color.Red
        Appearance19.ForeColor = System.Drawing.Color.Yellow
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        txtEndTotal.Appearance = Appearance19
        txtEndTotal.BackColor = System.Drawing.Color.Red
        txtEndTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtEndTotal.Location = New System.Drawing.Point(560, 87)
        txtEndTotal.MaxLength = 50
        txtEndTotal.Name = "txtEndTotal"
        txtEndTotal.ReadOnly = True
        txtEndTotal.Size = New System.Drawing.Size(192, 25)
        txtEndTotal.TabIndex = 24
        txtEndTotal.TabStop = False
        txtEndTotal.Text = "0"
        Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.Location = New System.Drawing.Point(451, 65)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(105, 15)
        Label19.TabIndex = 18
        Label19.Text = "Giảm giá"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        txtPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.ForeColor = System.Drawing.Color.DarkRed
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        txtPercent.Appearance = Appearance11
        txtPercent.BackColor = System.Drawing.Color.White
        txtPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPercent.Location = New System.Drawing.Point(560, 60)
        txtPercent.MaxLength = 50
        txtPercent.Name = "txtPercent"
        txtPercent.Size = New System.Drawing.Size(65, 25)
        txtPercent.TabIndex = 4
        txtPercent.Text = "0"
        Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.Location = New System.Drawing.Point(435, 10)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(121, 16)
        Label18.TabIndex = 10
        Label18.Text = "Thành tiền "
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        txtTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.Color.LemonChiffon
        Appearance24.ForeColor = System.Drawing.Color.DarkRed
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        txtTotalDiscount.Appearance = Appearance24
        txtTotalDiscount.BackColor = System.Drawing.Color.LemonChiffon
        txtTotalDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTotalDiscount.Location = New System.Drawing.Point(560, 6)
        txtTotalDiscount.MaxLength = 50
        txtTotalDiscount.Name = "txtTotalDiscount"
        txtTotalDiscount.ReadOnly = True
        txtTotalDiscount.Size = New System.Drawing.Size(192, 25)
        txtTotalDiscount.TabIndex = 11
        txtTotalDiscount.TabStop = False
        txtTotalDiscount.Text = "0"
        PanelSearch.BackColor = System.Drawing.Color.Transparent
        PanelSearch.Controls.Add(txtBarcode)
        PanelSearch.Controls.Add(Panel10)
        PanelSearch.Controls.Add(Panel7)
        PanelSearch.Controls.Add(Panel9)
        PanelSearch.Controls.Add(Panel8)
        PanelSearch.Controls.Add(Panel6)
        PanelSearch.Controls.Add(Button1)
        PanelSearch.Dock = System.Windows.Forms.DockStyle.Top
        PanelSearch.Location = New System.Drawing.Point(0, 182)
        PanelSearch.Name = "PanelSearch"
        PanelSearch.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        PanelSearch.Size = New System.Drawing.Size(786, 65)
        PanelSearch.TabIndex = 1
        txtBarcode.AutoSize = False
        txtBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        txtBarcode.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtBarcode.Location = New System.Drawing.Point(97, 5)
        txtBarcode.MaxLength = 50
        txtBarcode.Name = "txtBarcode"
        txtBarcode.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        txtBarcode.Size = New System.Drawing.Size(474, 55)
        txtBarcode.TabIndex = 1
        Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Panel10.Location = New System.Drawing.Point(571, 5)
        Panel10.Name = "Panel10"
        Panel10.Size = New System.Drawing.Size(5, 55)
        Panel10.TabIndex = 1
        Panel7.Controls.Add(Panel3)
        Panel7.Controls.Add(txtPrice)
        Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Panel7.Location = New System.Drawing.Point(576, 5)
        Panel7.Name = "Panel7"
        Panel7.Size = New System.Drawing.Size(160, 55)
        Panel7.TabIndex = 2
        Panel3.Controls.Add(lblton)
        Panel3.Controls.Add(txtQuantity)
        Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Panel3.Location = New System.Drawing.Point(0, 0)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(160, 26)
        Panel3.TabIndex = 0
        Appearance110.BackColor = System.Drawing.Color.LemonChiffon
        Appearance110.BorderColor = System.Drawing.Color.DarkGray
        Appearance110.ForeColor = System.Drawing.Color.Red
        Appearance110.TextHAlignAsString = "Right"
        Appearance110.TextVAlignAsString = "Middle"
        lblton.Appearance = Appearance110
        lblton.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        lblton.Dock = System.Windows.Forms.DockStyle.Right
        lblton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblton.Location = New System.Drawing.Point(53, 0)
        lblton.Name = "lblton"
        lblton.Size = New System.Drawing.Size(107, 26)
        lblton.TabIndex = 3
        Appearance111.BorderColor = System.Drawing.Color.Red
        Appearance111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance111.TextHAlignAsString = "Right"
        Appearance111.TextVAlignAsString = "Middle"
        txtQuantity.Appearance = Appearance111
        txtQuantity.AutoSize = False
        txtQuantity.Dock = System.Windows.Forms.DockStyle.Left
        txtQuantity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtQuantity.Location = New System.Drawing.Point(0, 0)
        txtQuantity.MaxLength = 50
        txtQuantity.Name = "txtQuantity"
        txtQuantity.Size = New System.Drawing.Size(50, 26)
        txtQuantity.TabIndex = 1
        txtQuantity.Text = "1"
        ToolTip1.SetToolTip(txtQuantity, "So luong")
        Appearance33.BorderColor = System.Drawing.Color.Red
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        txtPrice.Appearance = Appearance33
        txtPrice.AutoSize = False
        txtPrice.Dock = System.Windows.Forms.DockStyle.Bottom
        txtPrice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPrice.Location = New System.Drawing.Point(0, 29)
        txtPrice.MaxLength = 20
        txtPrice.Name = "txtPrice"
        txtPrice.Size = New System.Drawing.Size(160, 26)
        txtPrice.TabIndex = 2
        txtPrice.Text = "0"
        ToolTip1.SetToolTip(txtPrice, "Don gia")
        Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Panel9.Location = New System.Drawing.Point(736, 5)
        Panel9.Name = "Panel9"
    End Sub

End Class
