<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnAccept = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtserverAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.ChMem = New System.Windows.Forms.CheckBox
        Me.LinklblTTKN = New System.Windows.Forms.LinkLabel
        Me.txtPWD = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtUID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtserverAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangleSoft
        Me.UltraGroupBox1.Controls.Add(Me.btnAccept)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 191)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(340, 36)
        Me.UltraGroupBox1.TabIndex = 7
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnAccept
        '
        Appearance2.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.Image = My.Resources.Resources.check
        Me.btnAccept.Appearance = Appearance2
        Me.btnAccept.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance3.BackColor = System.Drawing.Color.Yellow
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnAccept.HotTrackAppearance = Appearance3
        Me.btnAccept.Location = New System.Drawing.Point(111, 7)
        Me.btnAccept.Name = "btnAccept"
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump20
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnAccept.PressedAppearance = Appearance4
        Me.btnAccept.Size = New System.Drawing.Size(87, 26)
        Me.btnAccept.TabIndex = 1
        Me.btnAccept.Text = "Nhận"
        Me.ToolTip1.SetToolTip(Me.btnAccept, "Enter")
        Me.btnAccept.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAccept.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnExit
        '
        Appearance6.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BorderColor2 = System.Drawing.Color.Transparent
        Appearance6.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.Image = My.Resources.Resources.cancl_32
        Me.btnExit.Appearance = Appearance6
        Me.btnExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Appearance1.BackColor = System.Drawing.Color.Yellow
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor2 = System.Drawing.Color.Transparent
        Appearance1.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnExit.HotTrackAppearance = Appearance1
        Me.btnExit.Location = New System.Drawing.Point(220, 7)
        Me.btnExit.Name = "btnExit"
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump20
        Appearance5.BorderColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnExit.PressedAppearance = Appearance5
        Me.btnExit.Size = New System.Drawing.Size(98, 26)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "Thoát (Esc)"
        Me.ToolTip1.SetToolTip(Me.btnExit, "Esc")
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.SizeInPoints = 14.0!
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.Image = My.Resources.Resources.DangNhap_2
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(340, 46)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "ĐĂNG NHẬP"
        '
        'UltraGroupBox2
        '
        Appearance9.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox2.Appearance = Appearance9
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangleRaised
        Appearance7.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance7
        Me.UltraGroupBox2.Controls.Add(Me.TextBox1)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Me.UltraGroupBox2.Controls.Add(Me.txtserverAddress)
        Me.UltraGroupBox2.Controls.Add(Me.Label3)
        Me.UltraGroupBox2.Controls.Add(Me.ChMem)
        Me.UltraGroupBox2.Controls.Add(Me.LinklblTTKN)
        Me.UltraGroupBox2.Controls.Add(Me.txtPWD)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.Label2)
        Me.UltraGroupBox2.Controls.Add(Me.txtUID)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 46)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(340, 145)
        Me.UltraGroupBox2.TabIndex = 8
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(21, 98)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(68, 21)
        Me.TextBox1.TabIndex = 16
        Me.TextBox1.Visible = False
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
        'txtserverAddress
        '
        Me.txtserverAddress.Location = New System.Drawing.Point(111, 70)
        Me.txtserverAddress.MaxLength = 50
        Me.txtserverAddress.Name = "txtserverAddress"
        Me.txtserverAddress.Size = New System.Drawing.Size(207, 22)
        Me.txtserverAddress.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Server key (*)"
        '
        'ChMem
        '
        Me.ChMem.AutoSize = True
        Me.ChMem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChMem.Location = New System.Drawing.Point(95, 101)
        Me.ChMem.Name = "ChMem"
        Me.ChMem.Size = New System.Drawing.Size(109, 17)
        Me.ChMem.TabIndex = 11
        Me.ChMem.Text = "Ghi nhớ mật khẩu"
        Me.ChMem.UseVisualStyleBackColor = True
        '
        'LinklblTTKN
        '
        Me.LinklblTTKN.AutoSize = True
        Me.LinklblTTKN.BackColor = System.Drawing.Color.Transparent
        Me.LinklblTTKN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinklblTTKN.Location = New System.Drawing.Point(231, 101)
        Me.LinklblTTKN.Name = "LinklblTTKN"
        Me.LinklblTTKN.Size = New System.Drawing.Size(87, 13)
        Me.LinklblTTKN.TabIndex = 12
        Me.LinklblTTKN.TabStop = True
        Me.LinklblTTKN.Text = "Thông tin kết nối"
        '
        'txtPWD
        '
        Me.txtPWD.Location = New System.Drawing.Point(111, 42)
        Me.txtPWD.MaxLength = 255
        Me.txtPWD.Name = "txtPWD"
        Me.txtPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPWD.Size = New System.Drawing.Size(207, 22)
        Me.txtPWD.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Tên đăng nhập (*)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Mật khẩu (*)"
        '
        'txtUID
        '
        Me.txtUID.Location = New System.Drawing.Point(111, 15)
        Me.txtUID.MaxLength = 50
        Me.txtUID.Name = "txtUID"
        Me.txtUID.Size = New System.Drawing.Size(207, 22)
        Me.txtUID.TabIndex = 8
        '
        'FrmLogin
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(340, 227)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TorbeVia.net"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtserverAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ChMem As System.Windows.Forms.CheckBox
    Friend WithEvents LinklblTTKN As System.Windows.Forms.LinkLabel
    Friend WithEvents txtPWD As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnAccept As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtserverAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
