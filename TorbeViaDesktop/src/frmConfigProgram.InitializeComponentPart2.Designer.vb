Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigProgram))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnTestOb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance1.BackColor = System.Drawing.Color.Yellow
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnTestOb.HotTrackAppearance = Appearance1
        Me.btnTestOb.Location = New System.Drawing.Point(543, 57)
        Me.btnTestOb.Name = "btnTestOb"
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnTestOb.PressedAppearance = Appearance15
        Me.btnTestOb.Size = New System.Drawing.Size(69, 25)
        Me.btnTestOb.TabIndex = 38
        Me.btnTestOb.Text = "Kiểm tra"
        Me.btnTestOb.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTestOb.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChAutoOb
        '
        Me.ChAutoOb.AutoSize = True
        Me.ChAutoOb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChAutoOb.Location = New System.Drawing.Point(9, 12)
        Me.ChAutoOb.Margin = New System.Windows.Forms.Padding(2)
        Me.ChAutoOb.Name = "ChAutoOb"
        Me.ChAutoOb.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChAutoOb.Size = New System.Drawing.Size(147, 17)
        Me.ChAutoOb.TabIndex = 31
        Me.ChAutoOb.Text = "Phát sinh tự động/ không"
        Me.ChAutoOb.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(456, 63)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(69, 13)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "Prefix(nhóm)"
        Me.Label33.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(9, 38)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 13)
        Me.Label34.TabIndex = 30
        Me.Label34.Text = "Phát sinh theo"
        Me.Label34.Visible = False
        '
        'txtPrefixOb
        '
        Me.txtPrefixOb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefixOb.Location = New System.Drawing.Point(357, 36)
        Me.txtPrefixOb.MaxLength = 20
        Me.txtPrefixOb.Name = "txtPrefixOb"
        Me.txtPrefixOb.Size = New System.Drawing.Size(151, 21)
        Me.txtPrefixOb.TabIndex = 33
        Me.txtPrefixOb.Visible = False
        '
        'CmbtypeOb
        '
        Me.CmbtypeOb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbtypeOb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbtypeOb.FormattingEnabled = True
        Me.CmbtypeOb.Items.AddRange(New Object() {"Tăng dần theo số tự nhiên", "Theo nhóm KH-NCC", "Tùy chọn"})
        Me.CmbtypeOb.Location = New System.Drawing.Point(146, 36)
        Me.CmbtypeOb.Name = "CmbtypeOb"
        Me.CmbtypeOb.Size = New System.Drawing.Size(151, 21)
        Me.CmbtypeOb.TabIndex = 28
        Me.CmbtypeOb.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(315, 38)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 13)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "Prefix"
        Me.Label35.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(9, 62)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(94, 13)
        Me.Label36.TabIndex = 32
        Me.Label36.Text = "Số ký tự phát sinh"
        Me.Label36.Visible = False
        '
        'cmbPosOb
        '
        Me.cmbPosOb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosOb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPosOb.FormattingEnabled = True
        Me.cmbPosOb.Items.AddRange(New Object() {"Trước", "Sau"})
        Me.cmbPosOb.Location = New System.Drawing.Point(357, 60)
        Me.cmbPosOb.Name = "cmbPosOb"
        Me.cmbPosOb.Size = New System.Drawing.Size(95, 21)
        Me.cmbPosOb.TabIndex = 34
        Me.cmbPosOb.Visible = False
        '
        'TxtLenOb
        '
        Me.TxtLenOb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenOb.Location = New System.Drawing.Point(146, 60)
        Me.TxtLenOb.MaxLength = 2
        Me.TxtLenOb.Name = "TxtLenOb"
        Me.TxtLenOb.Size = New System.Drawing.Size(151, 21)
        Me.TxtLenOb.TabIndex = 29
        Me.TxtLenOb.Text = "1"
        Me.TxtLenOb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtLenOb.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(315, 62)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 13)
        Me.Label37.TabIndex = 35
        Me.Label37.Text = "Vị trí"
        Me.Label37.Visible = False
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.btntestEmp)
        Me.UltraTabPageControl18.Controls.Add(Me.ChAutoEm)
        Me.UltraTabPageControl18.Controls.Add(Me.Label28)
        Me.UltraTabPageControl18.Controls.Add(Me.Label29)
        Me.UltraTabPageControl18.Controls.Add(Me.txtPrefixEm)
        Me.UltraTabPageControl18.Controls.Add(Me.CmbTypeEm)
        Me.UltraTabPageControl18.Controls.Add(Me.Label30)
        Me.UltraTabPageControl18.Controls.Add(Me.Label31)
        Me.UltraTabPageControl18.Controls.Add(Me.cmbPosEm)
        Me.UltraTabPageControl18.Controls.Add(Me.TxtLenEm)
        Me.UltraTabPageControl18.Controls.Add(Me.Label32)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(892, 94)
        '
        'btntestEmp
        '
        Appearance16.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance16.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.btntestEmp.Appearance = Appearance16
        Me.btntestEmp.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btntestEmp.Enabled = False
        Me.btntestEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance17.BackColor = System.Drawing.Color.Yellow
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btntestEmp.HotTrackAppearance = Appearance17
        Me.btntestEmp.Location = New System.Drawing.Point(543, 57)
        Me.btntestEmp.Name = "btntestEmp"
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btntestEmp.PressedAppearance = Appearance18
        Me.btntestEmp.Size = New System.Drawing.Size(69, 25)
        Me.btntestEmp.TabIndex = 38
        Me.btntestEmp.Text = "Kiểm tra"
        Me.btntestEmp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btntestEmp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChAutoEm
        '
        Me.ChAutoEm.AutoSize = True
        Me.ChAutoEm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChAutoEm.Location = New System.Drawing.Point(9, 12)
        Me.ChAutoEm.Margin = New System.Windows.Forms.Padding(2)
        Me.ChAutoEm.Name = "ChAutoEm"
        Me.ChAutoEm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChAutoEm.Size = New System.Drawing.Size(147, 17)
        Me.ChAutoEm.TabIndex = 31
        Me.ChAutoEm.Text = "Phát sinh tự động/ không"
        Me.ChAutoEm.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(456, 63)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(69, 13)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "Prefix(nhóm)"
        Me.Label28.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(9, 38)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(76, 13)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "Phát sinh theo"
        Me.Label29.Visible = False
        '
        'txtPrefixEm
        '
        Me.txtPrefixEm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefixEm.Location = New System.Drawing.Point(357, 36)
        Me.txtPrefixEm.MaxLength = 20
        Me.txtPrefixEm.Name = "txtPrefixEm"
        Me.txtPrefixEm.Size = New System.Drawing.Size(151, 21)
        Me.txtPrefixEm.TabIndex = 33
        Me.txtPrefixEm.Visible = False
        '
        'CmbTypeEm
        '
        Me.CmbTypeEm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeEm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTypeEm.FormattingEnabled = True
        Me.CmbTypeEm.Items.AddRange(New Object() {"Tăng dần theo số tự nhiên", "Tùy chọn"})
        Me.CmbTypeEm.Location = New System.Drawing.Point(146, 36)
        Me.CmbTypeEm.Name = "CmbTypeEm"
        Me.CmbTypeEm.Size = New System.Drawing.Size(151, 21)
        Me.CmbTypeEm.TabIndex = 28
        Me.CmbTypeEm.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(315, 38)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "Prefix"
        Me.Label30.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(9, 62)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(94, 13)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Số ký tự phát sinh"
        Me.Label31.Visible = False
        '
        'cmbPosEm
        '
        Me.cmbPosEm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosEm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPosEm.FormattingEnabled = True
        Me.cmbPosEm.Items.AddRange(New Object() {"Trước", "Sau"})
        Me.cmbPosEm.Location = New System.Drawing.Point(357, 60)
        Me.cmbPosEm.Name = "cmbPosEm"
        Me.cmbPosEm.Size = New System.Drawing.Size(95, 21)
        Me.cmbPosEm.TabIndex = 34
        Me.cmbPosEm.Visible = False
        '
        'TxtLenEm
        '
        Me.TxtLenEm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenEm.Location = New System.Drawing.Point(146, 60)
        Me.TxtLenEm.MaxLength = 2
        Me.TxtLenEm.Name = "TxtLenEm"
        Me.TxtLenEm.Size = New System.Drawing.Size(151, 21)
        Me.TxtLenEm.TabIndex = 29
        Me.TxtLenEm.Text = "1"
        Me.TxtLenEm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtLenEm.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(315, 62)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(28, 13)
        Me.Label32.TabIndex = 35
        Me.Label32.Text = "Vị trí"
        Me.Label32.Visible = False
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.radURL)
        Me.UltraTabPageControl5.Controls.Add(Me.pic)
        Me.UltraTabPageControl5.Controls.Add(Me.cboList)
        Me.UltraTabPageControl5.Controls.Add(Me.radListDisplay)
        Me.UltraTabPageControl5.Controls.Add(Me.txtURL)
        Me.UltraTabPageControl5.Controls.Add(Me.radBackgroundDisplay)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(296, 294)
        '
        'radURL
        '
        Me.radURL.AutoSize = True
        Me.radURL.BackColor = System.Drawing.Color.Transparent
        Me.radURL.Location = New System.Drawing.Point(13, 12)
        Me.radURL.Name = "radURL"
        Me.radURL.Size = New System.Drawing.Size(138, 17)
        Me.radURL.TabIndex = 5
        Me.radURL.Text = "Hiển thị Địa chỉ Website"
        Me.radURL.UseVisualStyleBackColor = False
        '
        'pic
        '
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance21.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Me.pic.Appearance = Appearance21
        Me.pic.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic.BorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.pic.ContextMenuStrip = Me.ctMenu
        Me.pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic.Location = New System.Drawing.Point(35, 140)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(228, 125)
        Me.pic.TabIndex = 3
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_SelectImage, Me.T_DelImage})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(131, 48)
        '
        'T_SelectImage
        '
        Me.T_SelectImage.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectImage.Image = CType(resources.GetObject("T_SelectImage.Image"), System.Drawing.Image)
        Me.T_SelectImage.Name = "T_SelectImage"
        Me.T_SelectImage.Size = New System.Drawing.Size(130, 22)
        Me.T_SelectImage.Text = "Chọn hình"
        '
        'T_DelImage
        '
        Me.T_DelImage.ForeColor = System.Drawing.Color.Navy
        Me.T_DelImage.Image = CType(resources.GetObject("T_DelImage.Image"), System.Drawing.Image)
        Me.T_DelImage.Name = "T_DelImage"
        Me.T_DelImage.Size = New System.Drawing.Size(130, 22)
        Me.T_DelImage.Text = "Xóa"
        '
        'cboList
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.cboList.Appearance = Appearance9
        Me.cboList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboList.DisplayLayout.Appearance = Appearance32
        Me.cboList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.cboList.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance59.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance59.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.BorderColor = System.Drawing.SystemColors.Window
        Me.cboList.DisplayLayout.GroupByBox.Appearance = Appearance59
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance60
        Me.cboList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance61.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance61.BackColor2 = System.Drawing.SystemColors.Control
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance61.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboList.DisplayLayout.GroupByBox.PromptAppearance = Appearance61
        Me.cboList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboList.DisplayLayout.Override.ActiveCellAppearance = Appearance62
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance70.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboList.DisplayLayout.Override.ActiveRowAppearance = Appearance70
        Me.cboList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Me.cboList.DisplayLayout.Override.CardAreaAppearance = Appearance73
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Appearance76.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboList.DisplayLayout.Override.CellAppearance = Appearance76
        Me.cboList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboList.DisplayLayout.Override.CellPadding = 0
        Appearance79.BackColor = System.Drawing.SystemColors.Control
        Appearance79.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance79.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance79.BorderColor = System.Drawing.SystemColors.Window
        Me.cboList.DisplayLayout.Override.GroupByRowAppearance = Appearance79
        Appearance82.TextHAlignAsString = "Left"
        Me.cboList.DisplayLayout.Override.HeaderAppearance = Appearance82
        Me.cboList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.cboList.DisplayLayout.Override.RowAppearance = Appearance85
        Me.cboList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance88
        Me.cboList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboList.Location = New System.Drawing.Point(35, 89)
        Me.cboList.Name = "cboList"
        Me.cboList.Size = New System.Drawing.Size(228, 23)
        Me.cboList.TabIndex = 7
        '
        'radListDisplay
        '
        Me.radListDisplay.AutoSize = True
        Me.radListDisplay.Location = New System.Drawing.Point(13, 67)
        Me.radListDisplay.Name = "radListDisplay"
        Me.radListDisplay.Size = New System.Drawing.Size(114, 17)
        Me.radListDisplay.TabIndex = 5
        Me.radListDisplay.Text = "Hiển thị Danh sách"
        Me.radListDisplay.UseVisualStyleBackColor = True
        '
        'txtURL
        '
        Appearance101.BackColor = System.Drawing.Color.Transparent
        Appearance101.ForeColor = System.Drawing.Color.Blue
        Me.txtURL.Appearance = Appearance101
        Me.txtURL.BackColor = System.Drawing.Color.Transparent
        Me.txtURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtURL.Location = New System.Drawing.Point(35, 34)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ReadOnly = True
        Me.txtURL.Size = New System.Drawing.Size(228, 22)
        Me.txtURL.TabIndex = 8
        Me.txtURL.Text = "Http://"
        '
        'radBackgroundDisplay
        '
        Me.radBackgroundDisplay.AutoSize = True
        Me.radBackgroundDisplay.Checked = True
        Me.radBackgroundDisplay.Location = New System.Drawing.Point(13, 118)
        Me.radBackgroundDisplay.Name = "radBackgroundDisplay"
        Me.radBackgroundDisplay.Size = New System.Drawing.Size(106, 17)
        Me.radBackgroundDisplay.TabIndex = 5
        Me.radBackgroundDisplay.TabStop = True
        Me.radBackgroundDisplay.Text = "Hiển thị Hình nền"
        Me.radBackgroundDisplay.UseVisualStyleBackColor = True
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.cboDMList)
        Me.UltraTabPageControl7.Controls.Add(Me.radDMList)
        Me.UltraTabPageControl7.Controls.Add(Me.radDMBackground)
        Me.UltraTabPageControl7.Controls.Add(Me.picDM)
        Me.UltraTabPageControl7.Controls.Add(Me.txtDMURL)
        Me.UltraTabPageControl7.Controls.Add(Me.radDMURL)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(296, 294)
        '
        'cboDMList
        '
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Me.cboDMList.Appearance = Appearance102
        Me.cboDMList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboDMList.DisplayLayout.Appearance = Appearance5
        Me.cboDMList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.cboDMList.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboDMList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDMList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance103.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance103.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance103.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDMList.DisplayLayout.GroupByBox.Appearance = Appearance103
        Appearance104.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDMList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance104
        Me.cboDMList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance105.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance105.BackColor2 = System.Drawing.SystemColors.Control
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance105.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDMList.DisplayLayout.GroupByBox.PromptAppearance = Appearance105
        Me.cboDMList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboDMList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboDMList.DisplayLayout.Override.ActiveCellAppearance = Appearance106
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboDMList.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.cboDMList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboDMList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Me.cboDMList.DisplayLayout.Override.CardAreaAppearance = Appearance107
        Appearance108.BorderColor = System.Drawing.Color.Silver
        Appearance108.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboDMList.DisplayLayout.Override.CellAppearance = Appearance108
        Me.cboDMList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboDMList.DisplayLayout.Override.CellPadding = 0
        Appearance109.BackColor = System.Drawing.SystemColors.Control
        Appearance109.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance109.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance109.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDMList.DisplayLayout.Override.GroupByRowAppearance = Appearance109
        Appearance110.TextHAlignAsString = "Left"
        Me.cboDMList.DisplayLayout.Override.HeaderAppearance = Appearance110
        Me.cboDMList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboDMList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance111.BackColor = System.Drawing.SystemColors.Window
        Appearance111.BorderColor = System.Drawing.Color.Silver
        Me.cboDMList.DisplayLayout.Override.RowAppearance = Appearance111
        Me.cboDMList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance112.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboDMList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance112
        Me.cboDMList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboDMList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboDMList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboDMList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboDMList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboDMList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDMList.Location = New System.Drawing.Point(42, 99)
        Me.cboDMList.Name = "cboDMList"
        Me.cboDMList.Size = New System.Drawing.Size(218, 23)
        Me.cboDMList.TabIndex = 14
        '
        'radDMList
        '
        Me.radDMList.AutoSize = True
        Me.radDMList.BackColor = System.Drawing.Color.Transparent
        Me.radDMList.Location = New System.Drawing.Point(12, 77)
        Me.radDMList.Name = "radDMList"
        Me.radDMList.Size = New System.Drawing.Size(114, 17)
        Me.radDMList.TabIndex = 13
        Me.radDMList.Text = "Hiển thị Danh sách"
        Me.radDMList.UseVisualStyleBackColor = False
        '
        'radDMBackground
        '
        Me.radDMBackground.AutoSize = True
        Me.radDMBackground.BackColor = System.Drawing.Color.Transparent
        Me.radDMBackground.Checked = True
        Me.radDMBackground.Location = New System.Drawing.Point(12, 142)
        Me.radDMBackground.Name = "radDMBackground"
        Me.radDMBackground.Size = New System.Drawing.Size(106, 17)
        Me.radDMBackground.TabIndex = 12
        Me.radDMBackground.TabStop = True
        Me.radDMBackground.Text = "Hiển thị Hình nền"
        Me.radDMBackground.UseVisualStyleBackColor = False
        '
        'picDM
        '
        Appearance113.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance113.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Me.picDM.Appearance = Appearance113
        Me.picDM.BorderShadowColor = System.Drawing.Color.Empty
        Me.picDM.BorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.picDM.ContextMenuStrip = Me.ContextMenuStrip1
        Me.picDM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDM.Location = New System.Drawing.Point(42, 165)
        Me.picDM.Name = "picDM"
        Me.picDM.Size = New System.Drawing.Size(218, 115)
        Me.picDM.TabIndex = 11
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select1, Me.T_Del1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(131, 48)
        '
        'T_Select1
        '
        Me.T_Select1.ForeColor = System.Drawing.Color.Navy
        Me.T_Select1.Image = CType(resources.GetObject("T_Select1.Image"), System.Drawing.Image)
        Me.T_Select1.Name = "T_Select1"
        Me.T_Select1.Size = New System.Drawing.Size(130, 22)
        Me.T_Select1.Text = "Chọn hình"
        '
        'T_Del1
        '
        Me.T_Del1.ForeColor = System.Drawing.Color.Navy
        Me.T_Del1.Image = CType(resources.GetObject("T_Del1.Image"), System.Drawing.Image)
        Me.T_Del1.Name = "T_Del1"
        Me.T_Del1.Size = New System.Drawing.Size(130, 22)
        Me.T_Del1.Text = "Xóa"
        '
        'txtDMURL
        '
        Appearance10.ForeColor = System.Drawing.Color.Blue
        Me.txtDMURL.Appearance = Appearance10
        Me.txtDMURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDMURL.Location = New System.Drawing.Point(42, 40)
        Me.txtDMURL.Name = "txtDMURL"
        Me.txtDMURL.Size = New System.Drawing.Size(218, 22)
        Me.txtDMURL.TabIndex = 10
        Me.txtDMURL.Text = "Http://"
        '
        'radDMURL
        '
        Me.radDMURL.AutoSize = True
        Me.radDMURL.BackColor = System.Drawing.Color.Transparent
        Me.radDMURL.Location = New System.Drawing.Point(12, 18)
        Me.radDMURL.Name = "radDMURL"
        Me.radDMURL.Size = New System.Drawing.Size(138, 17)
        Me.radDMURL.TabIndex = 9
        Me.radDMURL.Text = "Hiển thị Địa chỉ Website"
        Me.radDMURL.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.radKHBackground)
        Me.UltraTabPageControl8.Controls.Add(Me.picKH)
        Me.UltraTabPageControl8.Controls.Add(Me.txtKHURL)
        Me.UltraTabPageControl8.Controls.Add(Me.cboKHList)
        Me.UltraTabPageControl8.Controls.Add(Me.radKHList)
        Me.UltraTabPageControl8.Controls.Add(Me.radKHURL)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(296, 294)
        '
        'radKHBackground
        '
        Me.radKHBackground.AutoSize = True
        Me.radKHBackground.BackColor = System.Drawing.Color.Transparent
        Me.radKHBackground.Checked = True
        Me.radKHBackground.Location = New System.Drawing.Point(12, 118)
        Me.radKHBackground.Name = "radKHBackground"
        Me.radKHBackground.Size = New System.Drawing.Size(106, 17)
        Me.radKHBackground.TabIndex = 20
        Me.radKHBackground.TabStop = True
        Me.radKHBackground.Text = "Hiển thị Hình nền"
        Me.radKHBackground.UseVisualStyleBackColor = False
        '
        'picKH
        '
        Appearance114.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance114.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Me.picKH.Appearance = Appearance114
        Me.picKH.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKH.BorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.picKH.ContextMenuStrip = Me.ContextMenuStrip2
        Me.picKH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picKH.Location = New System.Drawing.Point(42, 141)
        Me.picKH.Name = "picKH"
        Me.picKH.Size = New System.Drawing.Size(218, 135)
        Me.picKH.TabIndex = 19
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select2, Me.T_Del2})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(131, 48)
        '
        'T_Select2
        '
        Me.T_Select2.ForeColor = System.Drawing.Color.Navy
        Me.T_Select2.Image = CType(resources.GetObject("T_Select2.Image"), System.Drawing.Image)
        Me.T_Select2.Name = "T_Select2"
        Me.T_Select2.Size = New System.Drawing.Size(130, 22)
        Me.T_Select2.Text = "Chọn hình"
        '
        'T_Del2
        '
        Me.T_Del2.ForeColor = System.Drawing.Color.Navy
        Me.T_Del2.Image = CType(resources.GetObject("T_Del2.Image"), System.Drawing.Image)
        Me.T_Del2.Name = "T_Del2"
        Me.T_Del2.Size = New System.Drawing.Size(130, 22)
        Me.T_Del2.Text = "Xóa"
        '
        'txtKHURL
        '
        Appearance22.ForeColor = System.Drawing.Color.Blue
        Me.txtKHURL.Appearance = Appearance22
        Me.txtKHURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKHURL.Location = New System.Drawing.Point(42, 39)
        Me.txtKHURL.Name = "txtKHURL"
        Me.txtKHURL.Size = New System.Drawing.Size(218, 22)
        Me.txtKHURL.TabIndex = 18
        Me.txtKHURL.Text = "Http://"
        '
        'cboKHList
        '
        Appearance115.BackColor = System.Drawing.Color.Transparent
        Me.cboKHList.Appearance = Appearance115
        Me.cboKHList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Appearance116.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboKHList.DisplayLayout.Appearance = Appearance116
        Me.cboKHList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboKHList.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboKHList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboKHList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance117.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance117.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance117.BorderColor = System.Drawing.SystemColors.Window
        Me.cboKHList.DisplayLayout.GroupByBox.Appearance = Appearance117
        Appearance118.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboKHList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance118
        Me.cboKHList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance119.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance119.BackColor2 = System.Drawing.SystemColors.Control
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboKHList.DisplayLayout.GroupByBox.PromptAppearance = Appearance119
    End Sub


End Class
