<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransHQ
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransHQ))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chAll = New System.Windows.Forms.CheckBox
        Me.bntClose = New Infragistics.Win.Misc.UltraButton
        Me.bntCommit = New Infragistics.Win.Misc.UltraButton
        Me.grpMain = New System.Windows.Forms.GroupBox
        Me.chUpLuanChuyenTien = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.chUpDatHangNhap = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.chUpDatHangXuat = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.chUpBaoGia = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.chBeginDebt = New System.Windows.Forms.CheckBox
        Me.chBeginPro = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.chUpXuatTraHang = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.chUpNhaphangtra = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.chUpPhieuchi = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.ChUpPhieuthu = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.chUpPhieunhapkhac = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.chUpPhieuxuatkhac = New System.Windows.Forms.CheckBox
        Me.chUpPhieunhap = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.chUpPhieuxuat = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.chDownTaiKhoan = New System.Windows.Forms.CheckBox
        Me.chUpTaiKhoan = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.chDownTienTe = New System.Windows.Forms.CheckBox
        Me.chUpTienTe = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.chDownPhuongthucxuat = New System.Windows.Forms.CheckBox
        Me.chUpPhuongthucXuat = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.chDownPhuongthucnhap = New System.Windows.Forms.CheckBox
        Me.chUpPhuongthucnhap = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.chDownPhuongthucchi = New System.Windows.Forms.CheckBox
        Me.chUpPhuongthucchi = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.chDownPhuongthucthu = New System.Windows.Forms.CheckBox
        Me.chUpPhuongthucthu = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chDownKhachHang = New System.Windows.Forms.CheckBox
        Me.chUpKhachHang = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.chDownNhomKH = New System.Windows.Forms.CheckBox
        Me.chUpNhomKH = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.chDownQuanHuyen = New System.Windows.Forms.CheckBox
        Me.chUpQuanHuyen = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chDownTinhThanh = New System.Windows.Forms.CheckBox
        Me.chUpTinhThanh = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chDownQG = New System.Windows.Forms.CheckBox
        Me.chUpQG = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.chDownHanghoa = New System.Windows.Forms.CheckBox
        Me.chUpHangHoa = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chDownNhomHang = New System.Windows.Forms.CheckBox
        Me.chUpNhomHang = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chDownNganhHang = New System.Windows.Forms.CheckBox
        Me.chUpNganhHang = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chDownKyHanThanhToan = New System.Windows.Forms.CheckBox
        Me.chUpKyhanThanhToan = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chDownNhanvien = New System.Windows.Forms.CheckBox
        Me.chUpNhanvien = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.grpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chAll)
        Me.GroupBox1.Controls.Add(Me.bntClose)
        Me.GroupBox1.Controls.Add(Me.bntCommit)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 450)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(726, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chAll
        '
        Me.chAll.AutoSize = True
        Me.chAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAll.Location = New System.Drawing.Point(23, 21)
        Me.chAll.Name = "chAll"
        Me.chAll.Size = New System.Drawing.Size(90, 17)
        Me.chAll.TabIndex = 26
        Me.chAll.Text = "Chọn tất cả"
        Me.chAll.UseVisualStyleBackColor = True
        '
        'bntClose
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.bntClose.Appearance = Appearance1
        Me.bntClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.bntClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance8.BackColor = System.Drawing.Color.Yellow
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntClose.HotTrackAppearance = Appearance8
        Me.bntClose.Location = New System.Drawing.Point(605, 17)
        Me.bntClose.Name = "bntClose"
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntClose.PressedAppearance = Appearance2
        Me.bntClose.Size = New System.Drawing.Size(106, 26)
        Me.bntClose.TabIndex = 1
        Me.bntClose.Text = "Th&oát"
        Me.bntClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntCommit
        '
        Appearance6.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.bntCommit.Appearance = Appearance6
        Me.bntCommit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.bntCommit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.BackColor = System.Drawing.Color.Yellow
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntCommit.HotTrackAppearance = Appearance5
        Me.bntCommit.Location = New System.Drawing.Point(480, 17)
        Me.bntCommit.Name = "bntCommit"
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntCommit.PressedAppearance = Appearance7
        Me.bntCommit.Size = New System.Drawing.Size(106, 26)
        Me.bntCommit.TabIndex = 0
        Me.bntCommit.Text = "&Thực hiện"
        Me.bntCommit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntCommit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'grpMain
        '
        Me.grpMain.Controls.Add(Me.chUpLuanChuyenTien)
        Me.grpMain.Controls.Add(Me.Label27)
        Me.grpMain.Controls.Add(Me.chUpDatHangNhap)
        Me.grpMain.Controls.Add(Me.Label28)
        Me.grpMain.Controls.Add(Me.chUpDatHangXuat)
        Me.grpMain.Controls.Add(Me.Label29)
        Me.grpMain.Controls.Add(Me.chUpBaoGia)
        Me.grpMain.Controls.Add(Me.Label30)
        Me.grpMain.Controls.Add(Me.chBeginDebt)
        Me.grpMain.Controls.Add(Me.chBeginPro)
        Me.grpMain.Controls.Add(Me.Label26)
        Me.grpMain.Controls.Add(Me.Label25)
        Me.grpMain.Controls.Add(Me.chUpXuatTraHang)
        Me.grpMain.Controls.Add(Me.Label24)
        Me.grpMain.Controls.Add(Me.chUpNhaphangtra)
        Me.grpMain.Controls.Add(Me.Label23)
        Me.grpMain.Controls.Add(Me.chUpPhieuchi)
        Me.grpMain.Controls.Add(Me.Label22)
        Me.grpMain.Controls.Add(Me.ChUpPhieuthu)
        Me.grpMain.Controls.Add(Me.Label21)
        Me.grpMain.Controls.Add(Me.chUpPhieunhapkhac)
        Me.grpMain.Controls.Add(Me.Label20)
        Me.grpMain.Controls.Add(Me.chUpPhieuxuatkhac)
        Me.grpMain.Controls.Add(Me.chUpPhieunhap)
        Me.grpMain.Controls.Add(Me.Label17)
        Me.grpMain.Controls.Add(Me.Label18)
        Me.grpMain.Controls.Add(Me.chUpPhieuxuat)
        Me.grpMain.Controls.Add(Me.Label19)
        Me.grpMain.Controls.Add(Me.chDownTaiKhoan)
        Me.grpMain.Controls.Add(Me.chUpTaiKhoan)
        Me.grpMain.Controls.Add(Me.Label16)
        Me.grpMain.Controls.Add(Me.chDownTienTe)
        Me.grpMain.Controls.Add(Me.chUpTienTe)
        Me.grpMain.Controls.Add(Me.Label15)
        Me.grpMain.Controls.Add(Me.chDownPhuongthucxuat)
        Me.grpMain.Controls.Add(Me.chUpPhuongthucXuat)
        Me.grpMain.Controls.Add(Me.Label14)
        Me.grpMain.Controls.Add(Me.chDownPhuongthucnhap)
        Me.grpMain.Controls.Add(Me.chUpPhuongthucnhap)
        Me.grpMain.Controls.Add(Me.Label13)
        Me.grpMain.Controls.Add(Me.chDownPhuongthucchi)
        Me.grpMain.Controls.Add(Me.chUpPhuongthucchi)
        Me.grpMain.Controls.Add(Me.Label12)
        Me.grpMain.Controls.Add(Me.chDownPhuongthucthu)
        Me.grpMain.Controls.Add(Me.chUpPhuongthucthu)
        Me.grpMain.Controls.Add(Me.Label11)
        Me.grpMain.Controls.Add(Me.chDownKhachHang)
        Me.grpMain.Controls.Add(Me.chUpKhachHang)
        Me.grpMain.Controls.Add(Me.Label10)
        Me.grpMain.Controls.Add(Me.chDownNhomKH)
        Me.grpMain.Controls.Add(Me.chUpNhomKH)
        Me.grpMain.Controls.Add(Me.Label9)
        Me.grpMain.Controls.Add(Me.chDownQuanHuyen)
        Me.grpMain.Controls.Add(Me.chUpQuanHuyen)
        Me.grpMain.Controls.Add(Me.Label6)
        Me.grpMain.Controls.Add(Me.chDownTinhThanh)
        Me.grpMain.Controls.Add(Me.chUpTinhThanh)
        Me.grpMain.Controls.Add(Me.Label7)
        Me.grpMain.Controls.Add(Me.chDownQG)
        Me.grpMain.Controls.Add(Me.chUpQG)
        Me.grpMain.Controls.Add(Me.Label8)
        Me.grpMain.Controls.Add(Me.chDownHanghoa)
        Me.grpMain.Controls.Add(Me.chUpHangHoa)
        Me.grpMain.Controls.Add(Me.Label5)
        Me.grpMain.Controls.Add(Me.chDownNhomHang)
        Me.grpMain.Controls.Add(Me.chUpNhomHang)
        Me.grpMain.Controls.Add(Me.Label4)
        Me.grpMain.Controls.Add(Me.chDownNganhHang)
        Me.grpMain.Controls.Add(Me.chUpNganhHang)
        Me.grpMain.Controls.Add(Me.Label3)
        Me.grpMain.Controls.Add(Me.chDownKyHanThanhToan)
        Me.grpMain.Controls.Add(Me.chUpKyhanThanhToan)
        Me.grpMain.Controls.Add(Me.Label2)
        Me.grpMain.Controls.Add(Me.chDownNhanvien)
        Me.grpMain.Controls.Add(Me.chUpNhanvien)
        Me.grpMain.Controls.Add(Me.Label1)
        Me.grpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMain.Location = New System.Drawing.Point(0, 0)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(726, 450)
        Me.grpMain.TabIndex = 1
        Me.grpMain.TabStop = False
        '
        'chUpLuanChuyenTien
        '
        Me.chUpLuanChuyenTien.AutoSize = True
        Me.chUpLuanChuyenTien.Location = New System.Drawing.Point(601, 389)
        Me.chUpLuanChuyenTien.Name = "chUpLuanChuyenTien"
        Me.chUpLuanChuyenTien.Size = New System.Drawing.Size(59, 17)
        Me.chUpLuanChuyenTien.TabIndex = 76
        Me.chUpLuanChuyenTien.Text = "Upload"
        Me.chUpLuanChuyenTien.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(418, 388)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(176, 18)
        Me.Label27.TabIndex = 77
        Me.Label27.Text = "Phiếu luân chuyển tiền"
        '
        'chUpDatHangNhap
        '
        Me.chUpDatHangNhap.AutoSize = True
        Me.chUpDatHangNhap.Location = New System.Drawing.Point(601, 201)
        Me.chUpDatHangNhap.Name = "chUpDatHangNhap"
        Me.chUpDatHangNhap.Size = New System.Drawing.Size(59, 17)
        Me.chUpDatHangNhap.TabIndex = 74
        Me.chUpDatHangNhap.Text = "Upload"
        Me.chUpDatHangNhap.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(418, 201)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(158, 18)
        Me.Label28.TabIndex = 75
        Me.Label28.Text = "Phiếu đặt hàng nhập"
        '
        'chUpDatHangXuat
        '
        Me.chUpDatHangXuat.AutoSize = True
        Me.chUpDatHangXuat.Location = New System.Drawing.Point(601, 110)
        Me.chUpDatHangXuat.Name = "chUpDatHangXuat"
        Me.chUpDatHangXuat.Size = New System.Drawing.Size(59, 17)
        Me.chUpDatHangXuat.TabIndex = 71
        Me.chUpDatHangXuat.Text = "Upload"
        Me.chUpDatHangXuat.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(418, 109)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(155, 18)
        Me.Label29.TabIndex = 73
        Me.Label29.Text = "Phiếu đặt hàng xuất"
        '
        'chUpBaoGia
        '
        Me.chUpBaoGia.AutoSize = True
        Me.chUpBaoGia.Location = New System.Drawing.Point(601, 88)
        Me.chUpBaoGia.Name = "chUpBaoGia"
        Me.chUpBaoGia.Size = New System.Drawing.Size(59, 17)
        Me.chUpBaoGia.TabIndex = 70
        Me.chUpBaoGia.Text = "Upload"
        Me.chUpBaoGia.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(418, 86)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(108, 18)
        Me.Label30.TabIndex = 72
        Me.Label30.Text = "Phiếu báo giá"
        '
        'chBeginDebt
        '
        Me.chBeginDebt.AutoSize = True
        Me.chBeginDebt.Location = New System.Drawing.Point(601, 42)
        Me.chBeginDebt.Name = "chBeginDebt"
        Me.chBeginDebt.Size = New System.Drawing.Size(59, 17)
        Me.chBeginDebt.TabIndex = 69
        Me.chBeginDebt.Text = "Upload"
        Me.chBeginDebt.UseVisualStyleBackColor = True
        '
        'chBeginPro
        '
        Me.chBeginPro.AutoSize = True
        Me.chBeginPro.Location = New System.Drawing.Point(601, 20)
        Me.chBeginPro.Name = "chBeginPro"
        Me.chBeginPro.Size = New System.Drawing.Size(59, 17)
        Me.chBeginPro.TabIndex = 69
        Me.chBeginPro.Text = "Upload"
        Me.chBeginPro.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(418, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 18)
        Me.Label26.TabIndex = 68
        Me.Label26.Text = "Công nợ đầu kỳ"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(418, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 18)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "Hàng hóa đầu kỳ"
        '
        'chUpXuatTraHang
        '
        Me.chUpXuatTraHang.AutoSize = True
        Me.chUpXuatTraHang.Location = New System.Drawing.Point(601, 251)
        Me.chUpXuatTraHang.Name = "chUpXuatTraHang"
        Me.chUpXuatTraHang.Size = New System.Drawing.Size(59, 17)
        Me.chUpXuatTraHang.TabIndex = 66
        Me.chUpXuatTraHang.Text = "Upload"
        Me.chUpXuatTraHang.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(418, 248)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(153, 18)
        Me.Label24.TabIndex = 67
        Me.Label24.Text = "Phiếu xuất trả hàng"
        '
        'chUpNhaphangtra
        '
        Me.chUpNhaphangtra.AutoSize = True
        Me.chUpNhaphangtra.Location = New System.Drawing.Point(601, 157)
        Me.chUpNhaphangtra.Name = "chUpNhaphangtra"
        Me.chUpNhaphangtra.Size = New System.Drawing.Size(59, 17)
        Me.chUpNhaphangtra.TabIndex = 64
        Me.chUpNhaphangtra.Text = "Upload"
        Me.chUpNhaphangtra.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(418, 156)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(156, 18)
        Me.Label23.TabIndex = 65
        Me.Label23.Text = "Phiếu nhập hàng trả"
        '
        'chUpPhieuchi
        '
        Me.chUpPhieuchi.AutoSize = True
        Me.chUpPhieuchi.Location = New System.Drawing.Point(601, 365)
        Me.chUpPhieuchi.Name = "chUpPhieuchi"
        Me.chUpPhieuchi.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhieuchi.TabIndex = 42
        Me.chUpPhieuchi.Text = "Upload"
        Me.chUpPhieuchi.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(418, 365)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(76, 18)
        Me.Label22.TabIndex = 63
        Me.Label22.Text = "Phiếu chi"
        '
        'ChUpPhieuthu
        '
        Me.ChUpPhieuthu.AutoSize = True
        Me.ChUpPhieuthu.Location = New System.Drawing.Point(601, 343)
        Me.ChUpPhieuthu.Name = "ChUpPhieuthu"
        Me.ChUpPhieuthu.Size = New System.Drawing.Size(59, 17)
        Me.ChUpPhieuthu.TabIndex = 40
        Me.ChUpPhieuthu.Text = "Upload"
        Me.ChUpPhieuthu.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(418, 342)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 18)
        Me.Label21.TabIndex = 60
        Me.Label21.Text = "Phiếu thu"
        '
        'chUpPhieunhapkhac
        '
        Me.chUpPhieunhapkhac.AutoSize = True
        Me.chUpPhieunhapkhac.Location = New System.Drawing.Point(601, 320)
        Me.chUpPhieunhapkhac.Name = "chUpPhieunhapkhac"
        Me.chUpPhieunhapkhac.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhieunhapkhac.TabIndex = 38
        Me.chUpPhieunhapkhac.Text = "Upload"
        Me.chUpPhieunhapkhac.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(418, 319)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(129, 18)
        Me.Label20.TabIndex = 57
        Me.Label20.Text = "Phiếu nhập khác"
        '
        'chUpPhieuxuatkhac
        '
        Me.chUpPhieuxuatkhac.AutoSize = True
        Me.chUpPhieuxuatkhac.Location = New System.Drawing.Point(601, 297)
        Me.chUpPhieuxuatkhac.Name = "chUpPhieuxuatkhac"
        Me.chUpPhieuxuatkhac.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhieuxuatkhac.TabIndex = 36
        Me.chUpPhieuxuatkhac.Text = "Upload"
        Me.chUpPhieuxuatkhac.UseVisualStyleBackColor = True
        '
        'chUpPhieunhap
        '
        Me.chUpPhieunhap.AutoSize = True
        Me.chUpPhieunhap.Location = New System.Drawing.Point(601, 227)
        Me.chUpPhieunhap.Name = "chUpPhieunhap"
        Me.chUpPhieunhap.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhieunhap.TabIndex = 34
        Me.chUpPhieunhap.Text = "Upload"
        Me.chUpPhieunhap.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(418, 295)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(126, 18)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "Phiếu xuất khác"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(418, 225)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(165, 18)
        Me.Label18.TabIndex = 51
        Me.Label18.Text = "Phiếu nhập mua hàng"
        '
        'chUpPhieuxuat
        '
        Me.chUpPhieuxuat.AutoSize = True
        Me.chUpPhieuxuat.Location = New System.Drawing.Point(601, 133)
        Me.chUpPhieuxuat.Name = "chUpPhieuxuat"
        Me.chUpPhieuxuat.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhieuxuat.TabIndex = 32
        Me.chUpPhieuxuat.Text = "Upload"
        Me.chUpPhieuxuat.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(418, 132)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(158, 18)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Phiếu xuất bán hàng"
        '
        'chDownTaiKhoan
        '
        Me.chDownTaiKhoan.AutoSize = True
        Me.chDownTaiKhoan.Location = New System.Drawing.Point(306, 133)
        Me.chDownTaiKhoan.Name = "chDownTaiKhoan"
        Me.chDownTaiKhoan.Size = New System.Drawing.Size(73, 17)
        Me.chDownTaiKhoan.TabIndex = 11
        Me.chDownTaiKhoan.Text = "Download"
        Me.chDownTaiKhoan.UseVisualStyleBackColor = True
        '
        'chUpTaiKhoan
        '
        Me.chUpTaiKhoan.AutoSize = True
        Me.chUpTaiKhoan.Location = New System.Drawing.Point(240, 133)
        Me.chUpTaiKhoan.Name = "chUpTaiKhoan"
        Me.chUpTaiKhoan.Size = New System.Drawing.Size(59, 17)
        Me.chUpTaiKhoan.TabIndex = 10
        Me.chUpTaiKhoan.Text = "Upload"
        Me.chUpTaiKhoan.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(20, 132)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 18)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "Tài khoản ngân hàng"
        '
        'chDownTienTe
        '
        Me.chDownTienTe.AutoSize = True
        Me.chDownTienTe.Location = New System.Drawing.Point(306, 110)
        Me.chDownTienTe.Name = "chDownTienTe"
        Me.chDownTienTe.Size = New System.Drawing.Size(73, 17)
        Me.chDownTienTe.TabIndex = 9
        Me.chDownTienTe.Text = "Download"
        Me.chDownTienTe.UseVisualStyleBackColor = True
        '
        'chUpTienTe
        '
        Me.chUpTienTe.AutoSize = True
        Me.chUpTienTe.Location = New System.Drawing.Point(240, 110)
        Me.chUpTienTe.Name = "chUpTienTe"
        Me.chUpTienTe.Size = New System.Drawing.Size(59, 17)
        Me.chUpTienTe.TabIndex = 8
        Me.chUpTienTe.Text = "Upload"
        Me.chUpTienTe.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(20, 109)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 18)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Đơn vị tiền tệ"
        '
        'chDownPhuongthucxuat
        '
        Me.chDownPhuongthucxuat.AutoSize = True
        Me.chDownPhuongthucxuat.Location = New System.Drawing.Point(306, 88)
        Me.chDownPhuongthucxuat.Name = "chDownPhuongthucxuat"
        Me.chDownPhuongthucxuat.Size = New System.Drawing.Size(73, 17)
        Me.chDownPhuongthucxuat.TabIndex = 7
        Me.chDownPhuongthucxuat.Text = "Download"
        Me.chDownPhuongthucxuat.UseVisualStyleBackColor = True
        '
        'chUpPhuongthucXuat
        '
        Me.chUpPhuongthucXuat.AutoSize = True
        Me.chUpPhuongthucXuat.Location = New System.Drawing.Point(240, 88)
        Me.chUpPhuongthucXuat.Name = "chUpPhuongthucXuat"
        Me.chUpPhuongthucXuat.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhuongthucXuat.TabIndex = 6
        Me.chUpPhuongthucXuat.Text = "Upload"
        Me.chUpPhuongthucXuat.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(20, 86)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(177, 18)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Phương thức xuất khác"
        '
        'chDownPhuongthucnhap
        '
        Me.chDownPhuongthucnhap.AutoSize = True
        Me.chDownPhuongthucnhap.Location = New System.Drawing.Point(306, 65)
        Me.chDownPhuongthucnhap.Name = "chDownPhuongthucnhap"
        Me.chDownPhuongthucnhap.Size = New System.Drawing.Size(73, 17)
        Me.chDownPhuongthucnhap.TabIndex = 5
        Me.chDownPhuongthucnhap.Text = "Download"
        Me.chDownPhuongthucnhap.UseVisualStyleBackColor = True
        '
        'chUpPhuongthucnhap
        '
        Me.chUpPhuongthucnhap.AutoSize = True
        Me.chUpPhuongthucnhap.Location = New System.Drawing.Point(240, 65)
        Me.chUpPhuongthucnhap.Name = "chUpPhuongthucnhap"
        Me.chUpPhuongthucnhap.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhuongthucnhap.TabIndex = 4
        Me.chUpPhuongthucnhap.Text = "Upload"
        Me.chUpPhuongthucnhap.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(20, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(180, 18)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "Phương thức nhập khác"
        '
        'chDownPhuongthucchi
        '
        Me.chDownPhuongthucchi.AutoSize = True
        Me.chDownPhuongthucchi.Location = New System.Drawing.Point(306, 42)
        Me.chDownPhuongthucchi.Name = "chDownPhuongthucchi"
        Me.chDownPhuongthucchi.Size = New System.Drawing.Size(73, 17)
        Me.chDownPhuongthucchi.TabIndex = 3
        Me.chDownPhuongthucchi.Text = "Download"
        Me.chDownPhuongthucchi.UseVisualStyleBackColor = True
        '
        'chUpPhuongthucchi
        '
        Me.chUpPhuongthucchi.AutoSize = True
        Me.chUpPhuongthucchi.Location = New System.Drawing.Point(240, 42)
        Me.chUpPhuongthucchi.Name = "chUpPhuongthucchi"
        Me.chUpPhuongthucchi.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhuongthucchi.TabIndex = 2
        Me.chUpPhuongthucchi.Text = "Upload"
        Me.chUpPhuongthucchi.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(20, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(127, 18)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Phương thức chi"
        '
        'chDownPhuongthucthu
        '
        Me.chDownPhuongthucthu.AutoSize = True
        Me.chDownPhuongthucthu.Location = New System.Drawing.Point(306, 19)
        Me.chDownPhuongthucthu.Name = "chDownPhuongthucthu"
        Me.chDownPhuongthucthu.Size = New System.Drawing.Size(73, 17)
        Me.chDownPhuongthucthu.TabIndex = 1
        Me.chDownPhuongthucthu.Text = "Download"
        Me.chDownPhuongthucthu.UseVisualStyleBackColor = True
        '
        'chUpPhuongthucthu
        '
        Me.chUpPhuongthucthu.AutoSize = True
        Me.chUpPhuongthucthu.Location = New System.Drawing.Point(240, 19)
        Me.chUpPhuongthucthu.Name = "chUpPhuongthucthu"
        Me.chUpPhuongthucthu.Size = New System.Drawing.Size(59, 17)
        Me.chUpPhuongthucthu.TabIndex = 0
        Me.chUpPhuongthucthu.Text = "Upload"
        Me.chUpPhuongthucthu.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(20, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 18)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Phương thức thu"
        '
        'chDownKhachHang
        '
        Me.chDownKhachHang.AutoSize = True
        Me.chDownKhachHang.Location = New System.Drawing.Point(306, 412)
        Me.chDownKhachHang.Name = "chDownKhachHang"
        Me.chDownKhachHang.Size = New System.Drawing.Size(73, 17)
        Me.chDownKhachHang.TabIndex = 31
        Me.chDownKhachHang.Text = "Download"
        Me.chDownKhachHang.UseVisualStyleBackColor = True
        '
        'chUpKhachHang
        '
        Me.chUpKhachHang.AutoSize = True
        Me.chUpKhachHang.Location = New System.Drawing.Point(240, 412)
        Me.chUpKhachHang.Name = "chUpKhachHang"
        Me.chUpKhachHang.Size = New System.Drawing.Size(59, 17)
        Me.chUpKhachHang.TabIndex = 30
        Me.chUpKhachHang.Text = "Upload"
        Me.chUpKhachHang.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(20, 157)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(141, 18)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Kỳ hạn thanh toán"
        '
        'chDownNhomKH
        '
        Me.chDownNhomKH.AutoSize = True
        Me.chDownNhomKH.Location = New System.Drawing.Point(306, 389)
        Me.chDownNhomKH.Name = "chDownNhomKH"
        Me.chDownNhomKH.Size = New System.Drawing.Size(73, 17)
        Me.chDownNhomKH.TabIndex = 29
        Me.chDownNhomKH.Text = "Download"
        Me.chDownNhomKH.UseVisualStyleBackColor = True
        '
        'chUpNhomKH
        '
        Me.chUpNhomKH.AutoSize = True
        Me.chUpNhomKH.Location = New System.Drawing.Point(240, 389)
        Me.chUpNhomKH.Name = "chUpNhomKH"
        Me.chUpNhomKH.Size = New System.Drawing.Size(59, 17)
        Me.chUpNhomKH.TabIndex = 28
        Me.chUpNhomKH.Text = "Upload"
        Me.chUpNhomKH.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(20, 411)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 18)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Khách hàng - NCC"
        '
        'chDownQuanHuyen
        '
        Me.chDownQuanHuyen.AutoSize = True
        Me.chDownQuanHuyen.Location = New System.Drawing.Point(306, 250)
        Me.chDownQuanHuyen.Name = "chDownQuanHuyen"
        Me.chDownQuanHuyen.Size = New System.Drawing.Size(73, 17)
        Me.chDownQuanHuyen.TabIndex = 19
        Me.chDownQuanHuyen.Text = "Download"
        Me.chDownQuanHuyen.UseVisualStyleBackColor = True
        '
        'chUpQuanHuyen
        '
        Me.chUpQuanHuyen.AutoSize = True
        Me.chUpQuanHuyen.Location = New System.Drawing.Point(240, 250)
        Me.chUpQuanHuyen.Name = "chUpQuanHuyen"
        Me.chUpQuanHuyen.Size = New System.Drawing.Size(59, 17)
        Me.chUpQuanHuyen.TabIndex = 18
        Me.chUpQuanHuyen.Text = "Upload"
        Me.chUpQuanHuyen.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(20, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 18)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Quận - Huyện"
        '
        'chDownTinhThanh
        '
        Me.chDownTinhThanh.AutoSize = True
        Me.chDownTinhThanh.Location = New System.Drawing.Point(306, 227)
        Me.chDownTinhThanh.Name = "chDownTinhThanh"
        Me.chDownTinhThanh.Size = New System.Drawing.Size(73, 17)
        Me.chDownTinhThanh.TabIndex = 17
        Me.chDownTinhThanh.Text = "Download"
        Me.chDownTinhThanh.UseVisualStyleBackColor = True
        '
        'chUpTinhThanh
        '
        Me.chUpTinhThanh.AutoSize = True
        Me.chUpTinhThanh.Location = New System.Drawing.Point(240, 227)
        Me.chUpTinhThanh.Name = "chUpTinhThanh"
        Me.chUpTinhThanh.Size = New System.Drawing.Size(59, 17)
        Me.chUpTinhThanh.TabIndex = 16
        Me.chUpTinhThanh.Text = "Upload"
        Me.chUpTinhThanh.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(20, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 18)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Tỉnh thành"
        '
        'chDownQG
        '
        Me.chDownQG.AutoSize = True
        Me.chDownQG.Location = New System.Drawing.Point(306, 203)
        Me.chDownQG.Name = "chDownQG"
        Me.chDownQG.Size = New System.Drawing.Size(73, 17)
        Me.chDownQG.TabIndex = 15
        Me.chDownQG.Text = "Download"
        Me.chDownQG.UseVisualStyleBackColor = True
        '
        'chUpQG
        '
        Me.chUpQG.AutoSize = True
        Me.chUpQG.Location = New System.Drawing.Point(240, 203)
        Me.chUpQG.Name = "chUpQG"
        Me.chUpQG.Size = New System.Drawing.Size(59, 17)
        Me.chUpQG.TabIndex = 14
        Me.chUpQG.Text = "Upload"
        Me.chUpQG.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(20, 201)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 18)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Quốc gia"
        '
        'chDownHanghoa
        '
        Me.chDownHanghoa.AutoSize = True
        Me.chDownHanghoa.Location = New System.Drawing.Point(306, 343)
        Me.chDownHanghoa.Name = "chDownHanghoa"
        Me.chDownHanghoa.Size = New System.Drawing.Size(73, 17)
        Me.chDownHanghoa.TabIndex = 25
        Me.chDownHanghoa.Text = "Download"
        Me.chDownHanghoa.UseVisualStyleBackColor = True
        '
        'chUpHangHoa
        '
        Me.chUpHangHoa.AutoSize = True
        Me.chUpHangHoa.Location = New System.Drawing.Point(240, 343)
        Me.chUpHangHoa.Name = "chUpHangHoa"
        Me.chUpHangHoa.Size = New System.Drawing.Size(59, 17)
        Me.chUpHangHoa.TabIndex = 24
        Me.chUpHangHoa.Text = "Upload"
        Me.chUpHangHoa.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(20, 342)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 18)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Hàng hóa"
        '
        'chDownNhomHang
        '
        Me.chDownNhomHang.AutoSize = True
        Me.chDownNhomHang.Location = New System.Drawing.Point(306, 320)
        Me.chDownNhomHang.Name = "chDownNhomHang"
        Me.chDownNhomHang.Size = New System.Drawing.Size(73, 17)
        Me.chDownNhomHang.TabIndex = 23
        Me.chDownNhomHang.Text = "Download"
        Me.chDownNhomHang.UseVisualStyleBackColor = True
        '
        'chUpNhomHang
        '
        Me.chUpNhomHang.AutoSize = True
        Me.chUpNhomHang.Location = New System.Drawing.Point(240, 320)
        Me.chUpNhomHang.Name = "chUpNhomHang"
        Me.chUpNhomHang.Size = New System.Drawing.Size(59, 17)
        Me.chUpNhomHang.TabIndex = 22
        Me.chUpNhomHang.Text = "Upload"
        Me.chUpNhomHang.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(20, 319)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 18)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Nhóm hàng"
        '
        'chDownNganhHang
        '
        Me.chDownNganhHang.AutoSize = True
        Me.chDownNganhHang.Location = New System.Drawing.Point(306, 297)
        Me.chDownNganhHang.Name = "chDownNganhHang"
        Me.chDownNganhHang.Size = New System.Drawing.Size(73, 17)
        Me.chDownNganhHang.TabIndex = 21
        Me.chDownNganhHang.Text = "Download"
        Me.chDownNganhHang.UseVisualStyleBackColor = True
        '
        'chUpNganhHang
        '
        Me.chUpNganhHang.AutoSize = True
        Me.chUpNganhHang.Location = New System.Drawing.Point(240, 297)
        Me.chUpNganhHang.Name = "chUpNganhHang"
        Me.chUpNganhHang.Size = New System.Drawing.Size(59, 17)
        Me.chUpNganhHang.TabIndex = 20
        Me.chUpNganhHang.Text = "Upload"
        Me.chUpNganhHang.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 295)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Ngành hàng"
        '
        'chDownKyHanThanhToan
        '
        Me.chDownKyHanThanhToan.AutoSize = True
        Me.chDownKyHanThanhToan.Location = New System.Drawing.Point(306, 158)
        Me.chDownKyHanThanhToan.Name = "chDownKyHanThanhToan"
        Me.chDownKyHanThanhToan.Size = New System.Drawing.Size(73, 17)
        Me.chDownKyHanThanhToan.TabIndex = 13
        Me.chDownKyHanThanhToan.Text = "Download"
        Me.chDownKyHanThanhToan.UseVisualStyleBackColor = True
        '
        'chUpKyhanThanhToan
        '
        Me.chUpKyhanThanhToan.AutoSize = True
        Me.chUpKyhanThanhToan.Location = New System.Drawing.Point(240, 158)
        Me.chUpKyhanThanhToan.Name = "chUpKyhanThanhToan"
        Me.chUpKyhanThanhToan.Size = New System.Drawing.Size(59, 17)
        Me.chUpKyhanThanhToan.TabIndex = 12
        Me.chUpKyhanThanhToan.Text = "Upload"
        Me.chUpKyhanThanhToan.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(20, 388)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Nhóm khách hàng"
        '
        'chDownNhanvien
        '
        Me.chDownNhanvien.AutoSize = True
        Me.chDownNhanvien.Location = New System.Drawing.Point(306, 366)
        Me.chDownNhanvien.Name = "chDownNhanvien"
        Me.chDownNhanvien.Size = New System.Drawing.Size(73, 17)
        Me.chDownNhanvien.TabIndex = 27
        Me.chDownNhanvien.Text = "Download"
        Me.chDownNhanvien.UseVisualStyleBackColor = True
        '
        'chUpNhanvien
        '
        Me.chUpNhanvien.AutoSize = True
        Me.chUpNhanvien.Location = New System.Drawing.Point(240, 366)
        Me.chUpNhanvien.Name = "chUpNhanvien"
        Me.chUpNhanvien.Size = New System.Drawing.Size(59, 17)
        Me.chUpNhanvien.TabIndex = 26
        Me.chUpNhanvien.Text = "Upload"
        Me.chUpNhanvien.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 365)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nhân viên"
        '
        'frmTransHQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.bntClose
        Me.ClientSize = New System.Drawing.Size(726, 505)
        Me.Controls.Add(Me.grpMain)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransHQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data synchronization"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpMain.ResumeLayout(False)
        Me.grpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpMain As System.Windows.Forms.GroupBox
    Friend WithEvents chDownNhanvien As System.Windows.Forms.CheckBox
    Friend WithEvents chUpNhanvien As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chDownKyHanThanhToan As System.Windows.Forms.CheckBox
    Friend WithEvents chUpKyhanThanhToan As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chDownNganhHang As System.Windows.Forms.CheckBox
    Friend WithEvents chUpNganhHang As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chDownNhomKH As System.Windows.Forms.CheckBox
    Friend WithEvents chUpNhomKH As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chDownQuanHuyen As System.Windows.Forms.CheckBox
    Friend WithEvents chUpQuanHuyen As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chDownTinhThanh As System.Windows.Forms.CheckBox
    Friend WithEvents chUpTinhThanh As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chDownQG As System.Windows.Forms.CheckBox
    Friend WithEvents chUpQG As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chDownHanghoa As System.Windows.Forms.CheckBox
    Friend WithEvents chUpHangHoa As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chDownNhomHang As System.Windows.Forms.CheckBox
    Friend WithEvents chUpNhomHang As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chDownPhuongthucthu As System.Windows.Forms.CheckBox
    Friend WithEvents chUpPhuongthucthu As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chDownKhachHang As System.Windows.Forms.CheckBox
    Friend WithEvents chUpKhachHang As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chDownTaiKhoan As System.Windows.Forms.CheckBox
    Friend WithEvents chUpTaiKhoan As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chDownTienTe As System.Windows.Forms.CheckBox
    Friend WithEvents chUpTienTe As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chDownPhuongthucxuat As System.Windows.Forms.CheckBox
    Friend WithEvents chUpPhuongthucXuat As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chDownPhuongthucnhap As System.Windows.Forms.CheckBox
    Friend WithEvents chUpPhuongthucnhap As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chDownPhuongthucchi As System.Windows.Forms.CheckBox
    Friend WithEvents chUpPhuongthucchi As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents bntClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntCommit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chUpPhieunhapkhac As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chUpPhieuxuatkhac As System.Windows.Forms.CheckBox
    Friend WithEvents chUpPhieunhap As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chUpPhieuxuat As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chUpPhieuchi As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ChUpPhieuthu As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chUpXuatTraHang As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chUpNhaphangtra As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chAll As System.Windows.Forms.CheckBox
    Friend WithEvents chBeginPro As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chBeginDebt As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents chUpLuanChuyenTien As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents chUpDatHangNhap As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chUpDatHangXuat As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents chUpBaoGia As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
