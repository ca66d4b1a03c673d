Partial Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtDateEdit
        '
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance107
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Location = New System.Drawing.Point(108, 95)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Người tạo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(16, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Ngày hiệu chỉnh"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreator
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance9
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Location = New System.Drawing.Point(108, 14)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Người hiệu chỉnh"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(16, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ngày tạo"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance86
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Location = New System.Drawing.Point(108, 71)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 5
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(673, 159)
        '
        'LabelCommission
        '
        Me.LabelCommission.AutoSize = True
        Me.LabelCommission.BackColor = System.Drawing.Color.Transparent
        Me.LabelCommission.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCommission.Location = New System.Drawing.Point(271, 109)
        Me.LabelCommission.Name = "LabelCommission"
        Me.LabelCommission.Size = New System.Drawing.Size(27, 13)
        Me.LabelCommission.TabIndex = 9
        Me.LabelCommission.Text = "VND"
        Me.LabelCommission.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCommission
        '
        Appearance59.ForeColor = System.Drawing.Color.DarkRed
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextVAlignAsString = "Middle"
        Me.txtCommission.Appearance = Appearance59
        Me.txtCommission.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommission.Location = New System.Drawing.Point(92, 105)
        Me.txtCommission.MaxLength = 10
        Me.txtCommission.Name = "txtCommission"
        Me.txtCommission.Size = New System.Drawing.Size(44, 22)
        Me.txtCommission.TabIndex = 6
        Me.txtCommission.Text = "0"
        '
        'txt_m_Commission
        '
        Appearance67.BackColor = System.Drawing.Color.White
        Appearance67.ForeColor = System.Drawing.Color.DarkRed
        Appearance67.TextHAlignAsString = "Right"
        Appearance67.TextVAlignAsString = "Middle"
        Me.txt_m_Commission.Appearance = Appearance67
        Me.txt_m_Commission.BackColor = System.Drawing.Color.White
        Me.txt_m_Commission.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_m_Commission.Location = New System.Drawing.Point(160, 105)
        Me.txt_m_Commission.MaxLength = 50
        Me.txt_m_Commission.Name = "txt_m_Commission"
        Me.txt_m_Commission.Size = New System.Drawing.Size(109, 22)
        Me.txt_m_Commission.TabIndex = 8
        Me.txt_m_Commission.Text = "0"
        '
        'lblCommiss
        '
        Me.lblCommiss.AutoSize = True
        Me.lblCommiss.BackColor = System.Drawing.Color.Transparent
        Me.lblCommiss.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommiss.Location = New System.Drawing.Point(18, 108)
        Me.lblCommiss.Name = "lblCommiss"
        Me.lblCommiss.Size = New System.Drawing.Size(53, 13)
        Me.lblCommiss.TabIndex = 5
        Me.lblCommiss.Text = "Hoa hồng"
        Me.lblCommiss.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent.Location = New System.Drawing.Point(137, 108)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(18, 13)
        Me.lblPercent.TabIndex = 7
        Me.lblPercent.Text = "%"
        Me.lblPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurMoney
        '
        Me.LabelCurMoney.AutoSize = True
        Me.LabelCurMoney.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurMoney.Location = New System.Drawing.Point(162, 33)
        Me.LabelCurMoney.Name = "LabelCurMoney"
        Me.LabelCurMoney.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurMoney.TabIndex = 3
        Me.LabelCurMoney.Text = "VND"
        Me.LabelCurMoney.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurPercent
        '
        Me.LabelCurPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurPercent.AutoSize = True
        Me.LabelCurPercent.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurPercent.Location = New System.Drawing.Point(849, 59)
        Me.LabelCurPercent.Name = "LabelCurPercent"
        Me.LabelCurPercent.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurPercent.TabIndex = 22
        Me.LabelCurPercent.Text = "VND"
        Me.LabelCurPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurTax
        '
        Me.LabelCurTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurTax.AutoSize = True
        Me.LabelCurTax.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurTax.Location = New System.Drawing.Point(849, 33)
        Me.LabelCurTax.Name = "LabelCurTax"
        Me.LabelCurTax.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurTax.TabIndex = 17
        Me.LabelCurTax.Text = "VND"
        Me.LabelCurTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPercent
        '
        Me.txtPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance68.BackColor = System.Drawing.Color.White
        Appearance68.ForeColor = System.Drawing.Color.DarkRed
        Appearance68.TextHAlignAsString = "Right"
        Appearance68.TextVAlignAsString = "Middle"
        Me.txtPercent.Appearance = Appearance68
        Me.txtPercent.BackColor = System.Drawing.Color.White
        Me.txtPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercent.Location = New System.Drawing.Point(659, 54)
        Me.txtPercent.MaxLength = 50
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.Size = New System.Drawing.Size(65, 22)
        Me.txtPercent.TabIndex = 19
        Me.txtPercent.Text = "0"
        '
        'txtMoney
        '
        Appearance40.ForeColor = System.Drawing.Color.DarkRed
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.txtMoney.Appearance = Appearance40
        Me.txtMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoney.Location = New System.Drawing.Point(53, 28)
        Me.txtMoney.MaxLength = 50
        Me.txtMoney.Name = "txtMoney"
        Me.txtMoney.Size = New System.Drawing.Size(106, 22)
        Me.txtMoney.TabIndex = 2
        Me.txtMoney.Text = "0"
        '
        'GroupOptPay
        '
        Me.GroupOptPay.Controls.Add(Me.RCash)
        Me.GroupOptPay.Controls.Add(Me.RPreCash)
        Me.GroupOptPay.Controls.Add(Me.RDept)
        Me.GroupOptPay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupOptPay.Location = New System.Drawing.Point(8, 7)
        Me.GroupOptPay.Name = "GroupOptPay"
        Me.GroupOptPay.Size = New System.Drawing.Size(260, 32)
        Me.GroupOptPay.TabIndex = 0
        '
        'RCash
        '
        Me.RCash.AutoSize = True
        Me.RCash.BackColor = System.Drawing.Color.Transparent
        Me.RCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCash.Location = New System.Drawing.Point(6, 7)
        Me.RCash.Name = "RCash"
        Me.RCash.Size = New System.Drawing.Size(66, 17)
        Me.RCash.TabIndex = 0
        Me.RCash.Text = "Tiền mặt"
        Me.RCash.UseVisualStyleBackColor = False
        '
        'RPreCash
        '
        Me.RPreCash.AutoSize = True
        Me.RPreCash.BackColor = System.Drawing.Color.Transparent
        Me.RPreCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RPreCash.Location = New System.Drawing.Point(73, 7)
        Me.RPreCash.Name = "RPreCash"
        Me.RPreCash.Size = New System.Drawing.Size(109, 17)
        Me.RPreCash.TabIndex = 1
        Me.RPreCash.Text = "Thanh toán trước"
        Me.RPreCash.UseVisualStyleBackColor = False
        '
        'RDept
        '
        Me.RDept.AutoSize = True
        Me.RDept.BackColor = System.Drawing.Color.Transparent
        Me.RDept.Checked = True
        Me.RDept.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDept.Location = New System.Drawing.Point(187, 7)
        Me.RDept.Name = "RDept"
        Me.RDept.Size = New System.Drawing.Size(65, 17)
        Me.RDept.TabIndex = 2
        Me.RDept.TabStop = True
        Me.RDept.Text = "Công nợ"
        Me.RDept.UseVisualStyleBackColor = False
        '
        'lbDiscount
        '
        Me.lbDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbDiscount.AutoSize = True
        Me.lbDiscount.BackColor = System.Drawing.Color.Transparent
        Me.lbDiscount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDiscount.Location = New System.Drawing.Point(590, 59)
        Me.lbDiscount.Name = "lbDiscount"
        Me.lbDiscount.Size = New System.Drawing.Size(47, 13)
        Me.lbDiscount.TabIndex = 18
        Me.lbDiscount.Text = "Giảm giá"
        Me.lbDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(728, 57)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(18, 13)
        Me.Label49.TabIndex = 20
        Me.Label49.Text = "%"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalTax
        '
        Me.txtTotalTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.LemonChiffon
        Appearance6.ForeColor = System.Drawing.Color.DarkRed
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtTotalTax.Appearance = Appearance6
        Me.txtTotalTax.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalTax.Location = New System.Drawing.Point(749, 29)
        Me.txtTotalTax.MaxLength = 50
        Me.txtTotalTax.Name = "txtTotalTax"
        Me.txtTotalTax.Size = New System.Drawing.Size(100, 22)
        Me.txtTotalTax.TabIndex = 16
        Me.txtTotalTax.Text = "0"
        '
        'GroupCash
        '
        Me.GroupCash.Controls.Add(Me.lbDeposit)
        Me.GroupCash.Controls.Add(Me.RFromDeposit)
        Me.GroupCash.Controls.Add(Me.Label24)
        Me.GroupCash.Controls.Add(Me.RDeposit)
        Me.GroupCash.Controls.Add(Me.LabelCurMoneyBack)
        Me.GroupCash.Controls.Add(Me.LabelMoneyBack)
        Me.GroupCash.Controls.Add(Me.txtMoneyBack)
        Me.GroupCash.Controls.Add(Me.RPayCash)
        Me.GroupCash.Controls.Add(Me.txtMoney)
        Me.GroupCash.Controls.Add(Me.LabelCurMoney)
        Me.GroupCash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCash.Location = New System.Drawing.Point(8, 43)
        Me.GroupCash.Name = "GroupCash"
        Me.GroupCash.Size = New System.Drawing.Size(411, 56)
        Me.GroupCash.TabIndex = 1
        Me.GroupCash.Visible = False
        '
        'lbDeposit
        '
        Me.lbDeposit.AutoSize = True
        Me.lbDeposit.ForeColor = System.Drawing.Color.DarkRed
        Me.lbDeposit.Location = New System.Drawing.Point(247, 9)
        Me.lbDeposit.Name = "lbDeposit"
        Me.lbDeposit.Size = New System.Drawing.Size(38, 14)
        Me.lbDeposit.TabIndex = 7
        Me.lbDeposit.Text = "0 VND"
        Me.lbDeposit.Visible = False
        '
        'RFromDeposit
        '
        Me.RFromDeposit.AutoSize = True
        Me.RFromDeposit.BackColor = System.Drawing.Color.Transparent
        Me.RFromDeposit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RFromDeposit.Location = New System.Drawing.Point(143, 7)
        Me.RFromDeposit.Name = "RFromDeposit"
        Me.RFromDeposit.Size = New System.Drawing.Size(97, 17)
        Me.RFromDeposit.TabIndex = 6
        Me.RFromDeposit.Text = "Thu từ tiền cọc"
        Me.RFromDeposit.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(12, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 14)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Giá trị"
        '
        'RDeposit
        '
        Me.RDeposit.AutoSize = True
        Me.RDeposit.BackColor = System.Drawing.Color.Transparent
        Me.RDeposit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDeposit.Location = New System.Drawing.Point(76, 7)
        Me.RDeposit.Name = "RDeposit"
        Me.RDeposit.Size = New System.Drawing.Size(62, 17)
        Me.RDeposit.TabIndex = 1
        Me.RDeposit.Text = "Đặt cọc"
        Me.RDeposit.UseVisualStyleBackColor = False
        '
        'LabelCurMoneyBack
        '
        Me.LabelCurMoneyBack.AutoSize = True
        Me.LabelCurMoneyBack.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurMoneyBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurMoneyBack.Location = New System.Drawing.Point(362, 31)
        Me.LabelCurMoneyBack.Name = "LabelCurMoneyBack"
        Me.LabelCurMoneyBack.Size = New System.Drawing.Size(27, 13)
        Me.LabelCurMoneyBack.TabIndex = 4
        Me.LabelCurMoneyBack.Text = "VND"
        Me.LabelCurMoneyBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCurMoneyBack.Visible = False
        '
        'LabelMoneyBack
        '
        Me.LabelMoneyBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMoneyBack.AutoSize = True
        Me.LabelMoneyBack.BackColor = System.Drawing.Color.Transparent
        Me.LabelMoneyBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMoneyBack.Location = New System.Drawing.Point(200, 32)
        Me.LabelMoneyBack.Name = "LabelMoneyBack"
        Me.LabelMoneyBack.Size = New System.Drawing.Size(40, 13)
        Me.LabelMoneyBack.TabIndex = 2
        Me.LabelMoneyBack.Text = "Thối lại"
        Me.LabelMoneyBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMoneyBack.Visible = False
        '
        'txtMoneyBack
        '
        Appearance17.ForeColor = System.Drawing.Color.DarkRed
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.txtMoneyBack.Appearance = Appearance17
        Me.txtMoneyBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoneyBack.Location = New System.Drawing.Point(252, 27)
        Me.txtMoneyBack.MaxLength = 50
        Me.txtMoneyBack.Name = "txtMoneyBack"
        Me.txtMoneyBack.Size = New System.Drawing.Size(107, 22)
        Me.txtMoneyBack.TabIndex = 3
        Me.txtMoneyBack.Text = "0"
        Me.txtMoneyBack.Visible = False
        '
        'RPayCash
        '
        Me.RPayCash.AutoSize = True
        Me.RPayCash.BackColor = System.Drawing.Color.Transparent
        Me.RPayCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RPayCash.Location = New System.Drawing.Point(6, 7)
        Me.RPayCash.Name = "RPayCash"
        Me.RPayCash.Size = New System.Drawing.Size(66, 17)
        Me.RPayCash.TabIndex = 0
        Me.RPayCash.Text = "Tiền mặt"
        Me.RPayCash.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(728, 33)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(18, 13)
        Me.Label48.TabIndex = 15
        Me.Label48.Text = "%"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(590, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Tiền thuế"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTax
        '
        Me.cboTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ForeColor = System.Drawing.Color.DarkRed
        Appearance4.TextHAlignAsString = "Right"
        Me.cboTax.Appearance = Appearance4
        Me.cboTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance21.FontData.SizeInPoints = 12.0!
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance21.TextHAlignAsString = "Right"
        Me.cboTax.ItemAppearance = Appearance21
        Me.cboTax.Location = New System.Drawing.Point(659, 29)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(65, 22)
        Me.cboTax.SyncWithCurrencyManager = False
        Me.cboTax.TabIndex = 14
        '
        'txtMPercent
        '
        Me.txtMPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance103.BackColor = System.Drawing.Color.White
        Appearance103.ForeColor = System.Drawing.Color.DarkRed
        Appearance103.TextHAlignAsString = "Right"
        Appearance103.TextVAlignAsString = "Middle"
        Me.txtMPercent.Appearance = Appearance103
        Me.txtMPercent.BackColor = System.Drawing.Color.White
        Me.txtMPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPercent.Location = New System.Drawing.Point(749, 54)
        Me.txtMPercent.MaxLength = 50
        Me.txtMPercent.Name = "txtMPercent"
        Me.txtMPercent.Size = New System.Drawing.Size(100, 22)
        Me.txtMPercent.TabIndex = 21
        Me.txtMPercent.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.grbProductDetail)
        Me.Panel1.Controls.Add(Me.PanelSearch)
        Me.Panel1.Controls.Add(Me.GroupDetail)
        Me.Panel1.Controls.Add(Me.CollapsibleSplitter1)
        Me.Panel1.Controls.Add(Me.GroupListProduct)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1109, 672)
        Me.Panel1.TabIndex = 1
        '
        'grbProductDetail
        '
        Me.grbProductDetail.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance43.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProductDetail.ContentAreaAppearance = Appearance43
        Me.grbProductDetail.ContentPadding.Bottom = 3
        Me.grbProductDetail.ContentPadding.Top = 3
        Me.grbProductDetail.Controls.Add(Me.TabProduct)
        Me.grbProductDetail.Controls.Add(Me.Panel12)
        Me.grbProductDetail.Controls.Add(Me.Panel16)
        Me.grbProductDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProductDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbProductDetail.Location = New System.Drawing.Point(0, 248)
        Me.grbProductDetail.Name = "grbProductDetail"
        Me.grbProductDetail.Size = New System.Drawing.Size(886, 402)
        Me.grbProductDetail.TabIndex = 3
        '
        'TabProduct
        '
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Me.TabProduct.Appearance = Appearance66
        Me.TabProduct.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabProduct.Controls.Add(Me.UltraTabPageControl1)
        Me.TabProduct.Controls.Add(Me.UltraTabPageControl2)
        Me.TabProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabProduct.Location = New System.Drawing.Point(1, 36)
        Me.TabProduct.Name = "TabProduct"
        Me.TabProduct.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabProduct.Size = New System.Drawing.Size(884, 228)
        Me.TabProduct.Style = CType(4, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabProduct.TabIndex = 0
        UltraTab2.Key = "001"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Hàng bán"
        UltraTab3.Key = "002"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Thông tin khuyến mãi"
        Me.TabProduct.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3})
        Me.TabProduct.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(880, 205)
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Me.bntIncome)
        Me.Panel12.Controls.Add(Me.PanelPayMent)
        Me.Panel12.Controls.Add(Me.LabelCommission)
        Me.Panel12.Controls.Add(Me.txtCommission)
        Me.Panel12.Controls.Add(Me.LabelCurEndTotal)
        Me.Panel12.Controls.Add(Me.txt_m_Commission)
        Me.Panel12.Controls.Add(Me.lblCommiss)
        Me.Panel12.Controls.Add(Me.lblPercent)
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.txtTotalDiscount)
        Me.Panel12.Controls.Add(Me.txtEndTotal)
        Me.Panel12.Controls.Add(Me.LabelCurTotalDiscount)
        Me.Panel12.Controls.Add(Me.Label18)
        Me.Panel12.Controls.Add(Me.LabelCurPercent)
        Me.Panel12.Controls.Add(Me.GroupCash)
        Me.Panel12.Controls.Add(Me.GroupOptPay)
        Me.Panel12.Controls.Add(Me.txtTotalTax)
        Me.Panel12.Controls.Add(Me.LabelCurTax)
        Me.Panel12.Controls.Add(Me.txtMPercent)
        Me.Panel12.Controls.Add(Me.txtPercent)
        Me.Panel12.Controls.Add(Me.cboTax)
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Controls.Add(Me.Label48)
        Me.Panel12.Controls.Add(Me.lbDiscount)
        Me.Panel12.Controls.Add(Me.Label49)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(1, 264)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(884, 134)
        Me.Panel12.TabIndex = 0
        '
        'PanelPayMent
        '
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
        Me.PanelPayMent.Controls.Add(Me.Label15)
        Me.PanelPayMent.Controls.Add(Me.chCathe)
        Me.PanelPayMent.Controls.Add(Me.chChuyenkhoan)
        Me.PanelPayMent.Controls.Add(Me.txtchuyenkhoan)
        Me.PanelPayMent.Controls.Add(Me.chTienmat)
        Me.PanelPayMent.Controls.Add(Me.txtThanhtoan)
        Me.PanelPayMent.Controls.Add(Me.cboCurrTM)
        Me.PanelPayMent.Controls.Add(Me.Label16)
        Me.PanelPayMent.Controls.Add(Me.txtTienmat)
        Me.PanelPayMent.Location = New System.Drawing.Point(303, 1)
        Me.PanelPayMent.Name = "PanelPayMent"
        Me.PanelPayMent.Size = New System.Drawing.Size(443, 134)
        Me.PanelPayMent.TabIndex = 26
        '
        'txttienTTCK
        '
        Me.txttienTTCK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.LemonChiffon
        Appearance10.ForeColor = System.Drawing.Color.DarkRed
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.txttienTTCK.Appearance = Appearance10
        Me.txttienTTCK.BackColor = System.Drawing.Color.LemonChiffon
        Me.txttienTTCK.Enabled = False
        Me.txttienTTCK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttienTTCK.Location = New System.Drawing.Point(332, 32)
        Me.txttienTTCK.MaxLength = 50
        Me.txttienTTCK.Name = "txttienTTCK"
        Me.txttienTTCK.Size = New System.Drawing.Size(105, 22)
        Me.txttienTTCK.TabIndex = 38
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
        Me.cboCurrCK.TabIndex = 37
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(194, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 13)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "Thanh toán"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCongno
        '
        Me.txtCongno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.Color.Red
        Appearance18.ForeColor = System.Drawing.Color.Yellow
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.txtCongno.Appearance = Appearance18
        Me.txtCongno.BackColor = System.Drawing.Color.Red
        Me.txtCongno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCongno.Location = New System.Drawing.Point(93, 106)
        Me.txtCongno.MaxLength = 50
        Me.txtCongno.Name = "txtCongno"
        Me.txtCongno.ReadOnly = True
        Me.txtCongno.Size = New System.Drawing.Size(99, 22)
        Me.txtCongno.TabIndex = 35
        Me.txtCongno.TabStop = False
        Me.txtCongno.Text = "0"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(20, 112)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 34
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
        Me.txtMathe.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.txtMathe, "Ký hiệu hóa đơn")
        '
        'txtPhicathe
        '
        Me.txtPhicathe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.ForeColor = System.Drawing.Color.DarkRed
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextVAlignAsString = "Middle"
        Me.txtPhicathe.Appearance = Appearance44
        Me.txtPhicathe.BackColor = System.Drawing.Color.White
        Me.txtPhicathe.Enabled = False
        Me.txtPhicathe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhicathe.Location = New System.Drawing.Point(403, 106)
        Me.txtPhicathe.MaxLength = 50
        Me.txtPhicathe.Name = "txtPhicathe"
        Me.txtPhicathe.Size = New System.Drawing.Size(34, 22)
        Me.txtPhicathe.TabIndex = 32
        Me.txtPhicathe.Text = "0"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(366, 110)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "%Phí"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(199, 112)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 30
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
        Me.cboloaithe.TabIndex = 29
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(197, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 28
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
        Me.cbotaikhoan.TabIndex = 27
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(196, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Tài khoản"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chCathe
        '
        Me.chCathe.AutoSize = True
        Me.chCathe.Enabled = False
        Me.chCathe.Location = New System.Drawing.Point(85, 84)
        Me.chCathe.Name = "chCathe"
        Me.chCathe.Size = New System.Drawing.Size(62, 17)
        Me.chCathe.TabIndex = 25
        Me.chCathe.Text = "Cà thẻ"
        Me.chCathe.UseVisualStyleBackColor = True
        '
        'chChuyenkhoan
        '
        Me.chChuyenkhoan.AutoSize = True
        Me.chChuyenkhoan.Location = New System.Drawing.Point(8, 37)
        Me.chChuyenkhoan.Name = "chChuyenkhoan"
    End Sub

End Class
