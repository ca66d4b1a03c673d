<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlertHQ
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.grpMain = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnDonvitiente = New Infragistics.Win.Misc.UltraButton()
        Me.chDonvitiente = New System.Windows.Forms.CheckBox()
        Me.btnXuatTraHang = New Infragistics.Win.Misc.UltraButton()
        Me.chXuatTraHang = New System.Windows.Forms.CheckBox()
        Me.btnNhapMuaHang = New Infragistics.Win.Misc.UltraButton()
        Me.chNhapMuaHang = New System.Windows.Forms.CheckBox()
        Me.btnMucGia = New Infragistics.Win.Misc.UltraButton()
        Me.chPriceLevel = New System.Windows.Forms.CheckBox()
        Me.btnXuatHang = New Infragistics.Win.Misc.UltraButton()
        Me.btnDatHangXuat = New Infragistics.Win.Misc.UltraButton()
        Me.btnDatHangNhap = New Infragistics.Win.Misc.UltraButton()
        Me.btnBaoGia = New Infragistics.Win.Misc.UltraButton()
        Me.btnNhapCK = New Infragistics.Win.Misc.UltraButton()
        Me.btnXuatCK = New Infragistics.Win.Misc.UltraButton()
        Me.ckBaoGia = New System.Windows.Forms.CheckBox()
        Me.ckDatHangNhap = New System.Windows.Forms.CheckBox()
        Me.ckDatHangXuat = New System.Windows.Forms.CheckBox()
        Me.ckXuatHang = New System.Windows.Forms.CheckBox()
        Me.ckNhapCK = New System.Windows.Forms.CheckBox()
        Me.ckXuatCK = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnAccept = New Infragistics.Win.Misc.UltraButton()
        Me.btnExit = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.grpMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMain.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMain
        '
        Appearance41.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grpMain.Appearance = Appearance41
        Me.grpMain.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance42.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grpMain.ContentAreaAppearance = Appearance42
        Me.grpMain.Controls.Add(Me.btnDonvitiente)
        Me.grpMain.Controls.Add(Me.chDonvitiente)
        Me.grpMain.Controls.Add(Me.btnXuatTraHang)
        Me.grpMain.Controls.Add(Me.chXuatTraHang)
        Me.grpMain.Controls.Add(Me.btnNhapMuaHang)
        Me.grpMain.Controls.Add(Me.chNhapMuaHang)
        Me.grpMain.Controls.Add(Me.btnMucGia)
        Me.grpMain.Controls.Add(Me.chPriceLevel)
        Me.grpMain.Controls.Add(Me.btnXuatHang)
        Me.grpMain.Controls.Add(Me.btnDatHangXuat)
        Me.grpMain.Controls.Add(Me.btnDatHangNhap)
        Me.grpMain.Controls.Add(Me.btnBaoGia)
        Me.grpMain.Controls.Add(Me.btnNhapCK)
        Me.grpMain.Controls.Add(Me.btnXuatCK)
        Me.grpMain.Controls.Add(Me.ckBaoGia)
        Me.grpMain.Controls.Add(Me.ckDatHangNhap)
        Me.grpMain.Controls.Add(Me.ckDatHangXuat)
        Me.grpMain.Controls.Add(Me.ckXuatHang)
        Me.grpMain.Controls.Add(Me.ckNhapCK)
        Me.grpMain.Controls.Add(Me.ckXuatCK)
        Me.grpMain.Controls.Add(Me.Label4)
        Me.grpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMain.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMain.Location = New System.Drawing.Point(0, 28)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(299, 289)
        Me.grpMain.TabIndex = 11
        '
        'btnDonvitiente
        '
        Appearance52.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance52.BackColor2 = System.Drawing.Color.White
        Appearance52.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance52.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance52.BorderColor2 = System.Drawing.Color.Transparent
        Appearance52.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnDonvitiente.Appearance = Appearance52
        Me.btnDonvitiente.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnDonvitiente.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance53.BackColor = System.Drawing.Color.Yellow
        Appearance53.BackColor2 = System.Drawing.Color.White
        Appearance53.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance53.BorderColor = System.Drawing.Color.Transparent
        Appearance53.BorderColor2 = System.Drawing.Color.Transparent
        Appearance53.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnDonvitiente.HotTrackAppearance = Appearance53
        Me.btnDonvitiente.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnDonvitiente.Location = New System.Drawing.Point(180, 255)
        Me.btnDonvitiente.Name = "btnDonvitiente"
        Appearance40.BackColor = System.Drawing.Color.Gold
        Appearance40.BackColor2 = System.Drawing.Color.White
        Appearance40.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance40.BorderColor = System.Drawing.Color.Transparent
        Appearance40.BorderColor2 = System.Drawing.Color.Transparent
        Appearance40.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnDonvitiente.PressedAppearance = Appearance40
        Me.btnDonvitiente.Size = New System.Drawing.Size(100, 22)
        Me.btnDonvitiente.TabIndex = 72
        Me.btnDonvitiente.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnDonvitiente, "Enter")
        Me.btnDonvitiente.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDonvitiente.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chDonvitiente
        '
        Me.chDonvitiente.AutoSize = True
        Me.chDonvitiente.Location = New System.Drawing.Point(13, 258)
        Me.chDonvitiente.Name = "chDonvitiente"
        Me.chDonvitiente.Size = New System.Drawing.Size(91, 17)
        Me.chDonvitiente.TabIndex = 71
        Me.chDonvitiente.Text = "Đơn vị tiền tệ"
        Me.chDonvitiente.UseVisualStyleBackColor = True
        '
        'btnXuatTraHang
        '
        Appearance36.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance36.BackColor2 = System.Drawing.Color.White
        Appearance36.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance36.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance36.BorderColor2 = System.Drawing.Color.Transparent
        Appearance36.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.ForeColor = System.Drawing.Color.Black
        Appearance36.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnXuatTraHang.Appearance = Appearance36
        Me.btnXuatTraHang.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnXuatTraHang.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance37.BackColor = System.Drawing.Color.Yellow
        Appearance37.BackColor2 = System.Drawing.Color.White
        Appearance37.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance37.BorderColor = System.Drawing.Color.Transparent
        Appearance37.BorderColor2 = System.Drawing.Color.Transparent
        Appearance37.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnXuatTraHang.HotTrackAppearance = Appearance37
        Me.btnXuatTraHang.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnXuatTraHang.Location = New System.Drawing.Point(180, 199)
        Me.btnXuatTraHang.Name = "btnXuatTraHang"
        Appearance38.BackColor = System.Drawing.Color.Gold
        Appearance38.BackColor2 = System.Drawing.Color.White
        Appearance38.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance38.BorderColor = System.Drawing.Color.Transparent
        Appearance38.BorderColor2 = System.Drawing.Color.Transparent
        Appearance38.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnXuatTraHang.PressedAppearance = Appearance38
        Me.btnXuatTraHang.Size = New System.Drawing.Size(100, 22)
        Me.btnXuatTraHang.TabIndex = 70
        Me.btnXuatTraHang.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnXuatTraHang, "Enter")
        Me.btnXuatTraHang.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnXuatTraHang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chXuatTraHang
        '
        Me.chXuatTraHang.AutoSize = True
        Me.chXuatTraHang.Location = New System.Drawing.Point(13, 202)
        Me.chXuatTraHang.Name = "chXuatTraHang"
        Me.chXuatTraHang.Size = New System.Drawing.Size(121, 17)
        Me.chXuatTraHang.TabIndex = 69
        Me.chXuatTraHang.Text = "Phiếu xuất trả hàng"
        Me.chXuatTraHang.UseVisualStyleBackColor = True
        '
        'btnNhapMuaHang
        '
        Appearance77.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance77.BackColor2 = System.Drawing.Color.White
        Appearance77.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance77.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance77.BorderColor2 = System.Drawing.Color.Transparent
        Appearance77.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance77.FontData.BoldAsString = "True"
        Appearance77.ForeColor = System.Drawing.Color.Black
        Appearance77.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnNhapMuaHang.Appearance = Appearance77
        Me.btnNhapMuaHang.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnNhapMuaHang.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance78.BackColor = System.Drawing.Color.Yellow
        Appearance78.BackColor2 = System.Drawing.Color.White
        Appearance78.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance78.BorderColor = System.Drawing.Color.Transparent
        Appearance78.BorderColor2 = System.Drawing.Color.Transparent
        Appearance78.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnNhapMuaHang.HotTrackAppearance = Appearance78
        Me.btnNhapMuaHang.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnNhapMuaHang.Location = New System.Drawing.Point(180, 171)
        Me.btnNhapMuaHang.Name = "btnNhapMuaHang"
        Appearance79.BackColor = System.Drawing.Color.Gold
        Appearance79.BackColor2 = System.Drawing.Color.White
        Appearance79.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance79.BorderColor = System.Drawing.Color.Transparent
        Appearance79.BorderColor2 = System.Drawing.Color.Transparent
        Appearance79.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnNhapMuaHang.PressedAppearance = Appearance79
        Me.btnNhapMuaHang.Size = New System.Drawing.Size(100, 22)
        Me.btnNhapMuaHang.TabIndex = 68
        Me.btnNhapMuaHang.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnNhapMuaHang, "Enter")
        Me.btnNhapMuaHang.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNhapMuaHang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chNhapMuaHang
        '
        Me.chNhapMuaHang.AutoSize = True
        Me.chNhapMuaHang.Location = New System.Drawing.Point(13, 174)
        Me.chNhapMuaHang.Name = "chNhapMuaHang"
        Me.chNhapMuaHang.Size = New System.Drawing.Size(129, 17)
        Me.chNhapMuaHang.TabIndex = 67
        Me.chNhapMuaHang.Text = "Phiếu nhập mua hàng"
        Me.chNhapMuaHang.UseVisualStyleBackColor = True
        '
        'btnMucGia
        '
        Appearance31.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance31.BackColor2 = System.Drawing.Color.White
        Appearance31.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance31.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance31.BorderColor2 = System.Drawing.Color.Transparent
        Appearance31.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.Black
        Appearance31.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnMucGia.Appearance = Appearance31
        Me.btnMucGia.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnMucGia.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance32.BackColor = System.Drawing.Color.Yellow
        Appearance32.BackColor2 = System.Drawing.Color.White
        Appearance32.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance32.BorderColor = System.Drawing.Color.Transparent
        Appearance32.BorderColor2 = System.Drawing.Color.Transparent
        Appearance32.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnMucGia.HotTrackAppearance = Appearance32
        Me.btnMucGia.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnMucGia.Location = New System.Drawing.Point(180, 227)
        Me.btnMucGia.Name = "btnMucGia"
        Appearance33.BackColor = System.Drawing.Color.Gold
        Appearance33.BackColor2 = System.Drawing.Color.White
        Appearance33.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Appearance33.BorderColor2 = System.Drawing.Color.Transparent
        Appearance33.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnMucGia.PressedAppearance = Appearance33
        Me.btnMucGia.Size = New System.Drawing.Size(100, 22)
        Me.btnMucGia.TabIndex = 66
        Me.btnMucGia.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnMucGia, "Enter")
        Me.btnMucGia.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMucGia.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chPriceLevel
        '
        Me.chPriceLevel.AutoSize = True
        Me.chPriceLevel.Location = New System.Drawing.Point(13, 230)
        Me.chPriceLevel.Name = "chPriceLevel"
        Me.chPriceLevel.Size = New System.Drawing.Size(63, 17)
        Me.chPriceLevel.TabIndex = 65
        Me.chPriceLevel.Text = "Mức giá"
        Me.chPriceLevel.UseVisualStyleBackColor = True
        '
        'btnXuatHang
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BorderColor2 = System.Drawing.Color.Transparent
        Appearance1.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnXuatHang.Appearance = Appearance1
        Me.btnXuatHang.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnXuatHang.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColor = System.Drawing.Color.Yellow
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnXuatHang.HotTrackAppearance = Appearance2
        Me.btnXuatHang.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnXuatHang.Location = New System.Drawing.Point(180, 143)
        Me.btnXuatHang.Name = "btnXuatHang"
        Appearance49.BackColor = System.Drawing.Color.Gold
        Appearance49.BackColor2 = System.Drawing.Color.White
        Appearance49.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance49.BorderColor = System.Drawing.Color.Transparent
        Appearance49.BorderColor2 = System.Drawing.Color.Transparent
        Appearance49.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnXuatHang.PressedAppearance = Appearance49
        Me.btnXuatHang.Size = New System.Drawing.Size(100, 22)
        Me.btnXuatHang.TabIndex = 64
        Me.btnXuatHang.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnXuatHang, "Enter")
        Me.btnXuatHang.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnXuatHang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDatHangXuat
        '
        Appearance39.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance39.BackColor2 = System.Drawing.Color.White
        Appearance39.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance39.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance39.BorderColor2 = System.Drawing.Color.Transparent
        Appearance39.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.Black
        Appearance39.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnDatHangXuat.Appearance = Appearance39
        Me.btnDatHangXuat.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnDatHangXuat.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance3.BackColor = System.Drawing.Color.Yellow
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnDatHangXuat.HotTrackAppearance = Appearance3
        Me.btnDatHangXuat.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnDatHangXuat.Location = New System.Drawing.Point(180, 116)
        Me.btnDatHangXuat.Name = "btnDatHangXuat"
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnDatHangXuat.PressedAppearance = Appearance4
        Me.btnDatHangXuat.Size = New System.Drawing.Size(100, 22)
        Me.btnDatHangXuat.TabIndex = 63
        Me.btnDatHangXuat.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnDatHangXuat, "Enter")
        Me.btnDatHangXuat.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDatHangXuat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDatHangNhap
        '
        Appearance48.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance48.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance48.BorderColor2 = System.Drawing.Color.Transparent
        Appearance48.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnDatHangNhap.Appearance = Appearance48
        Me.btnDatHangNhap.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnDatHangNhap.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance50.BackColor = System.Drawing.Color.Yellow
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance50.BorderColor = System.Drawing.Color.Transparent
        Appearance50.BorderColor2 = System.Drawing.Color.Transparent
        Appearance50.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnDatHangNhap.HotTrackAppearance = Appearance50
        Me.btnDatHangNhap.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnDatHangNhap.Location = New System.Drawing.Point(180, 89)
        Me.btnDatHangNhap.Name = "btnDatHangNhap"
        Appearance43.BackColor = System.Drawing.Color.Gold
        Appearance43.BackColor2 = System.Drawing.Color.White
        Appearance43.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance43.BorderColor = System.Drawing.Color.Transparent
        Appearance43.BorderColor2 = System.Drawing.Color.Transparent
        Appearance43.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnDatHangNhap.PressedAppearance = Appearance43
        Me.btnDatHangNhap.Size = New System.Drawing.Size(100, 22)
        Me.btnDatHangNhap.TabIndex = 62
        Me.btnDatHangNhap.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnDatHangNhap, "Enter")
        Me.btnDatHangNhap.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDatHangNhap.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnBaoGia
        '
        Appearance44.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance44.BackColor2 = System.Drawing.Color.White
        Appearance44.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance44.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance44.BorderColor2 = System.Drawing.Color.Transparent
        Appearance44.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.Black
        Appearance44.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnBaoGia.Appearance = Appearance44
        Me.btnBaoGia.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnBaoGia.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance45.BackColor = System.Drawing.Color.Yellow
        Appearance45.BackColor2 = System.Drawing.Color.White
        Appearance45.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance45.BorderColor = System.Drawing.Color.Transparent
        Appearance45.BorderColor2 = System.Drawing.Color.Transparent
        Appearance45.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnBaoGia.HotTrackAppearance = Appearance45
        Me.btnBaoGia.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnBaoGia.Location = New System.Drawing.Point(180, 62)
        Me.btnBaoGia.Name = "btnBaoGia"
        Appearance46.BackColor = System.Drawing.Color.Gold
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance46.BorderColor = System.Drawing.Color.Transparent
        Appearance46.BorderColor2 = System.Drawing.Color.Transparent
        Appearance46.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnBaoGia.PressedAppearance = Appearance46
        Me.btnBaoGia.Size = New System.Drawing.Size(100, 22)
        Me.btnBaoGia.TabIndex = 61
        Me.btnBaoGia.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnBaoGia, "Enter")
        Me.btnBaoGia.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnBaoGia.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnNhapCK
        '
        Appearance34.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance34.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance34.BorderColor2 = System.Drawing.Color.Transparent
        Appearance34.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.ForeColor = System.Drawing.Color.Black
        Appearance34.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnNhapCK.Appearance = Appearance34
        Me.btnNhapCK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnNhapCK.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance35.BackColor = System.Drawing.Color.Yellow
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance35.BorderColor = System.Drawing.Color.Transparent
        Appearance35.BorderColor2 = System.Drawing.Color.Transparent
        Appearance35.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnNhapCK.HotTrackAppearance = Appearance35
        Me.btnNhapCK.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnNhapCK.Location = New System.Drawing.Point(180, 35)
        Me.btnNhapCK.Name = "btnNhapCK"
        Appearance47.BackColor = System.Drawing.Color.Gold
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance47.BorderColor = System.Drawing.Color.Transparent
        Appearance47.BorderColor2 = System.Drawing.Color.Transparent
        Appearance47.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnNhapCK.PressedAppearance = Appearance47
        Me.btnNhapCK.Size = New System.Drawing.Size(100, 22)
        Me.btnNhapCK.TabIndex = 60
        Me.btnNhapCK.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnNhapCK, "Enter")
        Me.btnNhapCK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNhapCK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnXuatCK
        '
        Appearance5.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.btnXuatCK.Appearance = Appearance5
        Me.btnXuatCK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnXuatCK.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance6.BackColor = System.Drawing.Color.Yellow
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor2 = System.Drawing.Color.Transparent
        Appearance6.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnXuatCK.HotTrackAppearance = Appearance6
        Me.btnXuatCK.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnXuatCK.Location = New System.Drawing.Point(180, 8)
        Me.btnXuatCK.Name = "btnXuatCK"
        Appearance7.BackColor = System.Drawing.Color.Gold
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor2 = System.Drawing.Color.Transparent
        Appearance7.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnXuatCK.PressedAppearance = Appearance7
        Me.btnXuatCK.Size = New System.Drawing.Size(100, 22)
        Me.btnXuatCK.TabIndex = 59
        Me.btnXuatCK.Text = "Download HQ"
        Me.ToolTip1.SetToolTip(Me.btnXuatCK, "Enter")
        Me.btnXuatCK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnXuatCK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ckBaoGia
        '
        Me.ckBaoGia.AutoSize = True
        Me.ckBaoGia.Location = New System.Drawing.Point(13, 65)
        Me.ckBaoGia.Name = "ckBaoGia"
        Me.ckBaoGia.Size = New System.Drawing.Size(90, 17)
        Me.ckBaoGia.TabIndex = 21
        Me.ckBaoGia.Text = "Phiếu báo giá"
        Me.ckBaoGia.UseVisualStyleBackColor = True
        '
        'ckDatHangNhap
        '
        Me.ckDatHangNhap.AutoSize = True
        Me.ckDatHangNhap.Location = New System.Drawing.Point(13, 92)
        Me.ckDatHangNhap.Name = "ckDatHangNhap"
        Me.ckDatHangNhap.Size = New System.Drawing.Size(125, 17)
        Me.ckDatHangNhap.TabIndex = 20
        Me.ckDatHangNhap.Text = "Phiếu đặt hàng nhập"
        Me.ckDatHangNhap.UseVisualStyleBackColor = True
        '
        'ckDatHangXuat
        '
        Me.ckDatHangXuat.AutoSize = True
        Me.ckDatHangXuat.Location = New System.Drawing.Point(13, 119)
        Me.ckDatHangXuat.Name = "ckDatHangXuat"
        Me.ckDatHangXuat.Size = New System.Drawing.Size(123, 17)
        Me.ckDatHangXuat.TabIndex = 19
        Me.ckDatHangXuat.Text = "Phiếu đặt hàng xuất"
        Me.ckDatHangXuat.UseVisualStyleBackColor = True
        '
        'ckXuatHang
        '
        Me.ckXuatHang.AutoSize = True
        Me.ckXuatHang.Location = New System.Drawing.Point(13, 146)
        Me.ckXuatHang.Name = "ckXuatHang"
        Me.ckXuatHang.Size = New System.Drawing.Size(104, 17)
        Me.ckXuatHang.TabIndex = 18
        Me.ckXuatHang.Text = "Phiếu xuất hàng"
        Me.ckXuatHang.UseVisualStyleBackColor = True
        '
        'ckNhapCK
        '
        Me.ckNhapCK.AutoSize = True
        Me.ckNhapCK.Location = New System.Drawing.Point(13, 38)
        Me.ckNhapCK.Name = "ckNhapCK"
        Me.ckNhapCK.Size = New System.Drawing.Size(137, 17)
        Me.ckNhapCK.TabIndex = 17
        Me.ckNhapCK.Text = "Phiếu nhập chuyển kho"
        Me.ckNhapCK.UseVisualStyleBackColor = True
        '
        'ckXuatCK
        '
        Me.ckXuatCK.AutoSize = True
        Me.ckXuatCK.Location = New System.Drawing.Point(13, 11)
        Me.ckXuatCK.Name = "ckXuatCK"
        Me.ckXuatCK.Size = New System.Drawing.Size(135, 17)
        Me.ckXuatCK.TabIndex = 16
        Me.ckXuatCK.Text = "Phiếu xuất chuyển kho"
        Me.ckXuatCK.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(6, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 15
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.Controls.Add(Me.btnAccept)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 317)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(299, 36)
        Me.UltraGroupBox1.TabIndex = 10
        Me.UltraGroupBox1.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'btnAccept
        '
        Appearance8.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance8.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.Image = Global.TorbeVia.Desktop.My.Resources.Resources.check
        Me.btnAccept.Appearance = Appearance8
        Me.btnAccept.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance9.BackColor = System.Drawing.Color.Yellow
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Appearance9.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnAccept.HotTrackAppearance = Appearance9
        Me.btnAccept.Location = New System.Drawing.Point(43, 5)
        Me.btnAccept.Name = "btnAccept"
        Appearance10.BackColor = System.Drawing.Color.Gold
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Appearance10.BorderColor2 = System.Drawing.Color.Transparent
        Appearance10.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnAccept.PressedAppearance = Appearance10
        Me.btnAccept.Size = New System.Drawing.Size(122, 26)
        Me.btnAccept.TabIndex = 1
        Me.btnAccept.Text = "Download  HQ"
        Me.ToolTip1.SetToolTip(Me.btnAccept, "Enter")
        Me.btnAccept.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAccept.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnAccept.Visible = False
        '
        'btnExit
        '
        Appearance11.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance11.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance11.BorderColor2 = System.Drawing.Color.Transparent
        Appearance11.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.Image = Global.TorbeVia.Desktop.My.Resources.Resources.cancl_32
        Me.btnExit.Appearance = Appearance11
        Me.btnExit.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Appearance12.BackColor = System.Drawing.Color.Yellow
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor2 = System.Drawing.Color.Transparent
        Appearance12.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnExit.HotTrackAppearance = Appearance12
        Me.btnExit.Location = New System.Drawing.Point(180, 5)
        Me.btnExit.Name = "btnExit"
        Appearance13.BackColor = System.Drawing.Color.Gold
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.BorderColor2 = System.Drawing.Color.Transparent
        Appearance13.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnExit.PressedAppearance = Appearance13
        Me.btnExit.Size = New System.Drawing.Size(100, 26)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "Thoát (Esc)"
        Me.ToolTip1.SetToolTip(Me.btnExit, "Esc")
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance14.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance14
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(299, 28)
        Me.UltraLabel1.TabIndex = 9
        Me.UltraLabel1.Text = "DANH SÁCH PHIẾU TỪ HQ"
        '
        'frmAlertHQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(299, 353)
        Me.Controls.Add(Me.grpMain)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlertHQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VsBMS.trade"
        CType(Me.grpMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMain.ResumeLayout(False)
        Me.grpMain.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMain As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ckBaoGia As System.Windows.Forms.CheckBox
    Friend WithEvents ckDatHangNhap As System.Windows.Forms.CheckBox
    Friend WithEvents ckDatHangXuat As System.Windows.Forms.CheckBox
    Friend WithEvents ckXuatHang As System.Windows.Forms.CheckBox
    Friend WithEvents ckNhapCK As System.Windows.Forms.CheckBox
    Friend WithEvents ckXuatCK As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnAccept As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnXuatCK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnXuatHang As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDatHangXuat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDatHangNhap As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBaoGia As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNhapCK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnMucGia As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chPriceLevel As System.Windows.Forms.CheckBox
    Friend WithEvents btnXuatTraHang As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chXuatTraHang As System.Windows.Forms.CheckBox
    Friend WithEvents btnNhapMuaHang As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chNhapMuaHang As System.Windows.Forms.CheckBox
    Friend WithEvents btnDonvitiente As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chDonvitiente As System.Windows.Forms.CheckBox
End Class
