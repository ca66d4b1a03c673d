Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance14
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.Location = New System.Drawing.Point(110, 89)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(156, 23)
        Me.cboGroup.TabIndex = 3
        '
        'txtSID
        '
        Me.txtSID.Location = New System.Drawing.Point(6, 65)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(13, 22)
        Me.txtSID.TabIndex = 8
        Me.txtSID.Visible = False
        '
        'chCustomer
        '
        Me.chCustomer.AutoSize = True
        Me.chCustomer.Checked = True
        Me.chCustomer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chCustomer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCustomer.Location = New System.Drawing.Point(6, 142)
        Me.chCustomer.Name = "chCustomer"
        Me.chCustomer.Size = New System.Drawing.Size(209, 17)
        Me.chCustomer.TabIndex = 5
        Me.chCustomer.Text = "Khách hàng /Tiền đặt cọc đầu kỳ"
        Me.chCustomer.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 117)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Nhân viên phụ trách"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIDSort
        '
        Me.txtIDSort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDSort.Location = New System.Drawing.Point(53, 65)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(18, 22)
        Me.txtIDSort.TabIndex = 9
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(110, 51)
        Me.txtName.MaxLength = 200
        Me.txtName.Multiline = True
        Me.txtName.Name = "txtName"
        Me.txtName.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtName.Size = New System.Drawing.Size(278, 36)
        Me.txtName.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Nhóm KH-NCC(*)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObjectID
        '
        Me.txtObjectID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObjectID.Location = New System.Drawing.Point(110, 27)
        Me.txtObjectID.MaxLength = 50
        Me.txtObjectID.Name = "txtObjectID"
        Me.txtObjectID.Size = New System.Drawing.Size(156, 22)
        Me.txtObjectID.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Tên KH-NCC (*)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mã KH-NCC (*)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(827, 520)
        '
        'UltraGroupBox8
        '
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox8.Appearance = Appearance50
        Me.UltraGroupBox8.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRectangle
        Appearance51.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox8.ContentAreaAppearance = Appearance51
        Me.UltraGroupBox8.Controls.Add(Me.GroupBox4)
        Me.UltraGroupBox8.Controls.Add(Me.GroupBox3)
        Me.UltraGroupBox8.Controls.Add(Me.GroupBox2)
        Me.UltraGroupBox8.Controls.Add(Me.GroupBox1)
        Me.UltraGroupBox8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox8.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomRight
        Me.UltraGroupBox8.Location = New System.Drawing.Point(0, 229)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(827, 291)
        Me.UltraGroupBox8.TabIndex = 2
        Me.UltraGroupBox8.Text = "III) Tổng hợp giao dịch"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.radOrder)
        Me.GroupBox4.Controls.Add(Me.radImport)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 122)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(247, 51)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tùy chọn"
        Me.GroupBox4.Visible = False
        '
        'radOrder
        '
        Me.radOrder.AutoSize = True
        Me.radOrder.Checked = True
        Me.radOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOrder.Location = New System.Drawing.Point(72, 20)
        Me.radOrder.Name = "radOrder"
        Me.radOrder.Size = New System.Drawing.Size(43, 17)
        Me.radOrder.TabIndex = 7
        Me.radOrder.TabStop = True
        Me.radOrder.Text = "Bán"
        Me.radOrder.UseVisualStyleBackColor = True
        '
        'radImport
        '
        Me.radImport.AutoSize = True
        Me.radImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radImport.Location = New System.Drawing.Point(136, 20)
        Me.radImport.Name = "radImport"
        Me.radImport.Size = New System.Drawing.Size(45, 17)
        Me.radImport.TabIndex = 7
        Me.radImport.Text = "Mua"
        Me.radImport.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.txtTotalOfFirstYear)
        Me.GroupBox3.Controls.Add(Me.txtTotalOfMonth)
        Me.GroupBox3.Controls.Add(Me.txtTotalOfBegin)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtTotalOfYear)
        Me.GroupBox3.Controls.Add(Me.lblBegin)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.lblFirstYear)
        Me.GroupBox3.Controls.Add(Me.lblYear)
        Me.GroupBox3.Controls.Add(Me.lblMonth)
        Me.GroupBox3.Location = New System.Drawing.Point(541, 33)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(269, 140)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "3 - Tổng cộng bán/mua"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(12, 101)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 13)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "Từ đầu"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(12, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 13)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "Trong năm"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalOfFirstYear
        '
        Appearance17.BackColor = System.Drawing.Color.LemonChiffon
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.DarkRed
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.txtTotalOfFirstYear.Appearance = Appearance17
        Me.txtTotalOfFirstYear.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalOfFirstYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalOfFirstYear.Location = New System.Drawing.Point(84, 76)
        Me.txtTotalOfFirstYear.MaxLength = 15
        Me.txtTotalOfFirstYear.Name = "txtTotalOfFirstYear"
        Me.txtTotalOfFirstYear.ReadOnly = True
        Me.txtTotalOfFirstYear.Size = New System.Drawing.Size(148, 22)
        Me.txtTotalOfFirstYear.TabIndex = 6
        Me.txtTotalOfFirstYear.Text = "0"
        '
        'txtTotalOfMonth
        '
        Appearance18.BackColor = System.Drawing.Color.LemonChiffon
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.DarkRed
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.txtTotalOfMonth.Appearance = Appearance18
        Me.txtTotalOfMonth.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalOfMonth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalOfMonth.Location = New System.Drawing.Point(84, 28)
        Me.txtTotalOfMonth.MaxLength = 15
        Me.txtTotalOfMonth.Name = "txtTotalOfMonth"
        Me.txtTotalOfMonth.ReadOnly = True
        Me.txtTotalOfMonth.Size = New System.Drawing.Size(148, 22)
        Me.txtTotalOfMonth.TabIndex = 6
        Me.txtTotalOfMonth.Text = "0"
        '
        'txtTotalOfBegin
        '
        Appearance11.BackColor = System.Drawing.Color.LemonChiffon
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.DarkRed
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.txtTotalOfBegin.Appearance = Appearance11
        Me.txtTotalOfBegin.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalOfBegin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalOfBegin.Location = New System.Drawing.Point(84, 100)
        Me.txtTotalOfBegin.MaxLength = 15
        Me.txtTotalOfBegin.Name = "txtTotalOfBegin"
        Me.txtTotalOfBegin.ReadOnly = True
        Me.txtTotalOfBegin.Size = New System.Drawing.Size(148, 22)
        Me.txtTotalOfBegin.TabIndex = 6
        Me.txtTotalOfBegin.Text = "0"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(12, 78)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 13)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Năm trước"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalOfYear
        '
        Appearance19.BackColor = System.Drawing.Color.LemonChiffon
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.DarkRed
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.txtTotalOfYear.Appearance = Appearance19
        Me.txtTotalOfYear.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalOfYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalOfYear.Location = New System.Drawing.Point(84, 52)
        Me.txtTotalOfYear.MaxLength = 15
        Me.txtTotalOfYear.Name = "txtTotalOfYear"
        Me.txtTotalOfYear.ReadOnly = True
        Me.txtTotalOfYear.Size = New System.Drawing.Size(148, 22)
        Me.txtTotalOfYear.TabIndex = 6
        Me.txtTotalOfYear.Text = "0"
        '
        'lblBegin
        '
        Me.lblBegin.AutoSize = True
        Me.lblBegin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBegin.Location = New System.Drawing.Point(235, 102)
        Me.lblBegin.Name = "lblBegin"
        Me.lblBegin.Size = New System.Drawing.Size(27, 13)
        Me.lblBegin.TabIndex = 5
        Me.lblBegin.Text = "VND"
        Me.lblBegin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 31)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 13)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Trong tháng"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFirstYear
        '
        Me.lblFirstYear.AutoSize = True
        Me.lblFirstYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstYear.Location = New System.Drawing.Point(235, 78)
        Me.lblFirstYear.Name = "lblFirstYear"
        Me.lblFirstYear.Size = New System.Drawing.Size(27, 13)
        Me.lblFirstYear.TabIndex = 5
        Me.lblFirstYear.Text = "VND"
        Me.lblFirstYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.Location = New System.Drawing.Point(235, 54)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(27, 13)
        Me.lblYear.TabIndex = 5
        Me.lblYear.Text = "VND"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.Location = New System.Drawing.Point(235, 30)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(27, 13)
        Me.lblMonth.TabIndex = 5
        Me.lblMonth.Text = "VND"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.txt3140)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.txtTotal6190)
        Me.GroupBox2.Controls.Add(Me.txtTotal0130)
        Me.GroupBox2.Controls.Add(Me.txtTotalOver90)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.lbl0130)
        Me.GroupBox2.Controls.Add(Me.txtTotal3160)
        Me.GroupBox2.Controls.Add(Me.lbl3160)
        Me.GroupBox2.Controls.Add(Me.lbl90over)
        Me.GroupBox2.Controls.Add(Me.lbl6190)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Location = New System.Drawing.Point(263, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 184)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "2 - Theo dõi quá hạn"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(8, 55)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 13)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "Từ 31 -> 40 ngày"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt3140
        '
        Appearance20.BackColor = System.Drawing.Color.LemonChiffon
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.DarkRed
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.txt3140.Appearance = Appearance20
        Me.txt3140.BackColor = System.Drawing.Color.LemonChiffon
        Me.txt3140.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3140.Location = New System.Drawing.Point(102, 53)
        Me.txt3140.MaxLength = 15
        Me.txt3140.Name = "txt3140"
        Me.txt3140.ReadOnly = True
        Me.txt3140.Size = New System.Drawing.Size(133, 22)
        Me.txt3140.TabIndex = 9
        Me.txt3140.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(238, 55)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "VND"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(8, 127)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 13)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "Trên 90 ngày"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(8, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(92, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Từ 41 -> 60 ngày"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotal6190
        '
        Appearance40.BackColor = System.Drawing.Color.LemonChiffon
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.ForeColor = System.Drawing.Color.DarkRed
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.txtTotal6190.Appearance = Appearance40
        Me.txtTotal6190.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotal6190.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal6190.Location = New System.Drawing.Point(102, 102)
        Me.txtTotal6190.MaxLength = 15
        Me.txtTotal6190.Name = "txtTotal6190"
        Me.txtTotal6190.ReadOnly = True
        Me.txtTotal6190.Size = New System.Drawing.Size(133, 22)
        Me.txtTotal6190.TabIndex = 6
        Me.txtTotal6190.Text = "0"
        '
        'txtTotal0130
        '
        Appearance41.BackColor = System.Drawing.Color.LemonChiffon
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.DarkRed
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.txtTotal0130.Appearance = Appearance41
        Me.txtTotal0130.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotal0130.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal0130.Location = New System.Drawing.Point(102, 28)
        Me.txtTotal0130.MaxLength = 15
        Me.txtTotal0130.Name = "txtTotal0130"
        Me.txtTotal0130.ReadOnly = True
        Me.txtTotal0130.Size = New System.Drawing.Size(133, 22)
        Me.txtTotal0130.TabIndex = 6
        Me.txtTotal0130.Text = "0"
        '
        'txtTotalOver90
        '
        Appearance7.BackColor = System.Drawing.Color.LemonChiffon
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.DarkRed
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.txtTotalOver90.Appearance = Appearance7
        Me.txtTotalOver90.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotalOver90.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalOver90.Location = New System.Drawing.Point(102, 126)
        Me.txtTotalOver90.MaxLength = 15
        Me.txtTotalOver90.Name = "txtTotalOver90"
        Me.txtTotalOver90.ReadOnly = True
        Me.txtTotalOver90.Size = New System.Drawing.Size(133, 22)
        Me.txtTotalOver90.TabIndex = 6
        Me.txtTotalOver90.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(8, 104)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(92, 13)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "Từ 61 -> 90 ngày"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl0130
        '
        Me.lbl0130.AutoSize = True
        Me.lbl0130.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl0130.Location = New System.Drawing.Point(238, 30)
        Me.lbl0130.Name = "lbl0130"
        Me.lbl0130.Size = New System.Drawing.Size(27, 13)
        Me.lbl0130.TabIndex = 5
        Me.lbl0130.Text = "VND"
        Me.lbl0130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotal3160
        '
        Appearance53.BackColor = System.Drawing.Color.LemonChiffon
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.DarkRed
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextVAlignAsString = "Middle"
        Me.txtTotal3160.Appearance = Appearance53
        Me.txtTotal3160.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtTotal3160.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal3160.Location = New System.Drawing.Point(102, 78)
        Me.txtTotal3160.MaxLength = 15
        Me.txtTotal3160.Name = "txtTotal3160"
        Me.txtTotal3160.ReadOnly = True
        Me.txtTotal3160.Size = New System.Drawing.Size(133, 22)
        Me.txtTotal3160.TabIndex = 6
        Me.txtTotal3160.Text = "0"
        '
        'lbl3160
        '
        Me.lbl3160.AutoSize = True
        Me.lbl3160.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3160.Location = New System.Drawing.Point(238, 80)
        Me.lbl3160.Name = "lbl3160"
        Me.lbl3160.Size = New System.Drawing.Size(27, 13)
        Me.lbl3160.TabIndex = 5
        Me.lbl3160.Text = "VND"
        Me.lbl3160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl90over
        '
        Me.lbl90over.AutoSize = True
        Me.lbl90over.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl90over.Location = New System.Drawing.Point(238, 128)
        Me.lbl90over.Name = "lbl90over"
        Me.lbl90over.Size = New System.Drawing.Size(27, 13)
        Me.lbl90over.TabIndex = 5
        Me.lbl90over.Text = "VND"
        Me.lbl90over.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl6190
        '
        Me.lbl6190.AutoSize = True
        Me.lbl6190.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6190.Location = New System.Drawing.Point(238, 104)
        Me.lbl6190.Name = "lbl6190"
        Me.lbl6190.Size = New System.Drawing.Size(27, 13)
        Me.lbl6190.TabIndex = 5
        Me.lbl6190.Text = "VND"
        Me.lbl6190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 31)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(86, 13)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "Từ 1 -> 30 ngày"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtOutDebt)
        Me.GroupBox1.Controls.Add(Me.lblOutDebt)
        Me.GroupBox1.Controls.Add(Me.txtInDebt)
        Me.GroupBox1.Controls.Add(Me.lblInDebt)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(247, 83)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "1- Công nợ"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 53)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Phải trả"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutDebt
        '
        Appearance34.BackColor = System.Drawing.Color.LemonChiffon
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.ForeColor = System.Drawing.Color.DarkRed
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.txtOutDebt.Appearance = Appearance34
        Me.txtOutDebt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtOutDebt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutDebt.Location = New System.Drawing.Point(62, 52)
        Me.txtOutDebt.MaxLength = 15
        Me.txtOutDebt.Name = "txtOutDebt"
        Me.txtOutDebt.ReadOnly = True
        Me.txtOutDebt.Size = New System.Drawing.Size(148, 22)
        Me.txtOutDebt.TabIndex = 6
        Me.txtOutDebt.Text = "0"
        '
        'lblOutDebt
        '
        Me.lblOutDebt.AutoSize = True
        Me.lblOutDebt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutDebt.Location = New System.Drawing.Point(211, 54)
        Me.lblOutDebt.Name = "lblOutDebt"
        Me.lblOutDebt.Size = New System.Drawing.Size(27, 13)
        Me.lblOutDebt.TabIndex = 5
        Me.lblOutDebt.Text = "VND"
        Me.lblOutDebt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInDebt
        '
        Appearance55.BackColor = System.Drawing.Color.LemonChiffon
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.DarkRed
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextVAlignAsString = "Middle"
        Me.txtInDebt.Appearance = Appearance55
        Me.txtInDebt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtInDebt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInDebt.Location = New System.Drawing.Point(62, 28)
        Me.txtInDebt.MaxLength = 15
        Me.txtInDebt.Name = "txtInDebt"
        Me.txtInDebt.ReadOnly = True
        Me.txtInDebt.Size = New System.Drawing.Size(148, 22)
        Me.txtInDebt.TabIndex = 6
        Me.txtInDebt.Text = "0"
        '
        'lblInDebt
        '
        Me.lblInDebt.AutoSize = True
        Me.lblInDebt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInDebt.Location = New System.Drawing.Point(211, 30)
        Me.lblInDebt.Name = "lblInDebt"
        Me.lblInDebt.Size = New System.Drawing.Size(27, 13)
        Me.lblInDebt.TabIndex = 5
        Me.lblInDebt.Text = "VND"
        Me.lblInDebt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Phải thu"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraGroupBox4
        '
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox4.Appearance = Appearance56
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.WindowsXPTitleBar
        Appearance27.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance27
        Me.UltraGroupBox4.Controls.Add(Me.txtDiscountProduct)
        Me.UltraGroupBox4.Controls.Add(Me.Label16)
        Me.UltraGroupBox4.Controls.Add(Me.Label23)
        Me.UltraGroupBox4.Controls.Add(Me.LinkPriceLevel)
        Me.UltraGroupBox4.Controls.Add(Me.cboPriceLevel)
        Me.UltraGroupBox4.Controls.Add(Me.cboCur1)
        Me.UltraGroupBox4.Controls.Add(Me.txtDiscount)
        Me.UltraGroupBox4.Controls.Add(Me.txtDebtLimit)
        Me.UltraGroupBox4.Controls.Add(Me.Label20)
        Me.UltraGroupBox4.Controls.Add(Me.Label34)
        Me.UltraGroupBox4.Controls.Add(Me.Label15)
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox4.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomRight
        Me.UltraGroupBox4.Location = New System.Drawing.Point(406, 3)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(415, 220)
        Me.UltraGroupBox4.TabIndex = 1
        Me.UltraGroupBox4.Text = "II) Qui định mua bán"
        '
        'txtDiscountProduct
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtDiscountProduct.Appearance = Appearance5
        Me.txtDiscountProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountProduct.Location = New System.Drawing.Point(109, 188)
        Me.txtDiscountProduct.MaxLength = 5
        Me.txtDiscountProduct.Name = "txtDiscountProduct"
        Me.txtDiscountProduct.Size = New System.Drawing.Size(59, 22)
        Me.txtDiscountProduct.TabIndex = 22
        Me.txtDiscountProduct.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(75, 172)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(185, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "4.Phần trăm(%) chiết khấu hàng hóa"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(169, 191)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 13)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "(%)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkPriceLevel
        '
        Me.LinkPriceLevel.AutoSize = True
        Me.LinkPriceLevel.BackColor = System.Drawing.Color.Transparent
        Me.LinkPriceLevel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkPriceLevel.Location = New System.Drawing.Point(75, 82)
        Me.LinkPriceLevel.Name = "LinkPriceLevel"
        Me.LinkPriceLevel.Size = New System.Drawing.Size(96, 13)
        Me.LinkPriceLevel.TabIndex = 21
        Me.LinkPriceLevel.TabStop = True
        Me.LinkPriceLevel.Text = "2.Mức giá áp dụng"
        Me.LinkPriceLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPriceLevel
        '
        Me.cboPriceLevel.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPriceLevel.DisplayLayout.Appearance = Appearance39
        Me.cboPriceLevel.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.cboPriceLevel.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboPriceLevel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPriceLevel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPriceLevel.DisplayLayout.GroupByBox.Appearance = Appearance42
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPriceLevel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance43
        Me.cboPriceLevel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Control
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPriceLevel.DisplayLayout.GroupByBox.PromptAppearance = Appearance44
        Me.cboPriceLevel.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPriceLevel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPriceLevel.DisplayLayout.Override.ActiveCellAppearance = Appearance45
    End Sub
End Class
