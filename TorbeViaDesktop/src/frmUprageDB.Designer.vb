<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUprageDB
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
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance584 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnClose = New Infragistics.Win.Misc.UltraButton
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblAddress = New Infragistics.Win.Misc.UltraLabel
        Me.RAuto = New System.Windows.Forms.RadioButton
        Me.RFromfile = New System.Windows.Forms.RadioButton
        Me.RCustom = New System.Windows.Forms.RadioButton
        Me.btnAddress = New Infragistics.Win.Misc.UltraButton
        Me.btnRefresh = New Infragistics.Win.Misc.UltraButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txt = New System.Windows.Forms.TextBox
        Me.Panel4.SuspendLayout()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance94.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance94.FontData.BoldAsString = "True"
        Appearance94.FontData.SizeInPoints = 12.0!
        Appearance94.Image = Global.TorbeVia.Desktop.My.Resources.Resources.CapNhatGiaHang
        Appearance94.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance94
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(658, 26)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Nâng cấp dữ liệu"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.btnClose)
        Me.Panel4.Controls.Add(Me.txtAddress)
        Me.Panel4.Controls.Add(Me.lblAddress)
        Me.Panel4.Controls.Add(Me.RAuto)
        Me.Panel4.Controls.Add(Me.RFromfile)
        Me.Panel4.Controls.Add(Me.RCustom)
        Me.Panel4.Controls.Add(Me.btnAddress)
        Me.Panel4.Controls.Add(Me.btnRefresh)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 396)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(658, 64)
        Me.Panel4.TabIndex = 1
        '
        'btnClose
        '
        Appearance95.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance95.BackColor2 = System.Drawing.Color.White
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance95.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance95.FontData.BoldAsString = "True"
        Appearance95.ForeColor = System.Drawing.Color.Black
        Appearance95.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit1
        Me.btnClose.Appearance = Appearance95
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance96.BackColor = System.Drawing.Color.Yellow
        Appearance96.BackColor2 = System.Drawing.Color.White
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnClose.HotTrackAppearance = Appearance96
        Me.btnClose.Location = New System.Drawing.Point(159, 30)
        Me.btnClose.Name = "btnClose"
        Appearance97.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance97.BackColor2 = System.Drawing.Color.White
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btnClose.PressedAppearance = Appearance97
        Me.btnClose.Size = New System.Drawing.Size(104, 25)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Thoát"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(308, 5)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(289, 21)
        Me.txtAddress.TabIndex = 4
        Me.txtAddress.Visible = False
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(234, 7)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(69, 17)
        Me.lblAddress.TabIndex = 3
        Me.lblAddress.Text = "Đường dẫn"
        Me.lblAddress.Visible = False
        '
        'RAuto
        '
        Me.RAuto.AutoSize = True
        Me.RAuto.Checked = True
        Me.RAuto.Location = New System.Drawing.Point(14, 6)
        Me.RAuto.Name = "RAuto"
        Me.RAuto.Size = New System.Drawing.Size(66, 17)
        Me.RAuto.TabIndex = 0
        Me.RAuto.TabStop = True
        Me.RAuto.Text = "Tự động"
        Me.RAuto.UseVisualStyleBackColor = True
        '
        'RFromfile
        '
        Me.RFromfile.AutoSize = True
        Me.RFromfile.Location = New System.Drawing.Point(159, 6)
        Me.RFromfile.Name = "RFromfile"
        Me.RFromfile.Size = New System.Drawing.Size(69, 17)
        Me.RFromfile.TabIndex = 2
        Me.RFromfile.Text = "Chọn File"
        Me.RFromfile.UseVisualStyleBackColor = True
        '
        'RCustom
        '
        Me.RCustom.AutoSize = True
        Me.RCustom.Location = New System.Drawing.Point(85, 6)
        Me.RCustom.Name = "RCustom"
        Me.RCustom.Size = New System.Drawing.Size(67, 17)
        Me.RCustom.TabIndex = 1
        Me.RCustom.Text = "Bằng tay"
        Me.RCustom.UseVisualStyleBackColor = True
        '
        'btnAddress
        '
        Appearance98.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance98.BackColor2 = System.Drawing.Color.White
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance98.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance98.FontData.BoldAsString = "True"
        Appearance98.ForeColor = System.Drawing.Color.Black
        Me.btnAddress.Appearance = Appearance98
        Me.btnAddress.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance49.BackColor = System.Drawing.Color.Yellow
        Appearance49.BackColor2 = System.Drawing.Color.White
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnAddress.HotTrackAppearance = Appearance49
        Me.btnAddress.Location = New System.Drawing.Point(599, 5)
        Me.btnAddress.Name = "btnAddress"
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btnAddress.PressedAppearance = Appearance50
        Me.btnAddress.Size = New System.Drawing.Size(49, 19)
        Me.btnAddress.TabIndex = 5
        Me.btnAddress.Text = ". . ."
        Me.btnAddress.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAddress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnAddress.Visible = False
        '
        'btnRefresh
        '
        Appearance56.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance56.BackColor2 = System.Drawing.Color.White
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance56.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.Image = Global.TorbeVia.Desktop.My.Resources.Resources.check
        Me.btnRefresh.Appearance = Appearance56
        Me.btnRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance584.BackColor = System.Drawing.Color.Yellow
        Appearance584.BackColor2 = System.Drawing.Color.White
        Appearance584.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.btnRefresh.HotTrackAppearance = Appearance584
        Me.btnRefresh.Location = New System.Drawing.Point(14, 30)
        Me.btnRefresh.Name = "btnRefresh"
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btnRefresh.PressedAppearance = Appearance48
        Me.btnRefresh.Size = New System.Drawing.Size(115, 25)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "Commit (F5)"
        Me.btnRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(658, 370)
        Me.Panel1.TabIndex = 40
        '
        'txt
        '
        Me.txt.BackColor = System.Drawing.Color.White
        Me.txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt.Location = New System.Drawing.Point(0, 0)
        Me.txt.Multiline = True
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(658, 370)
        Me.txt.TabIndex = 0
        '
        'frmUprageDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(658, 460)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Name = "frmUprageDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmUprageDB"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents RAuto As System.Windows.Forms.RadioButton
    Friend WithEvents RCustom As System.Windows.Forms.RadioButton
    Friend WithEvents RFromfile As System.Windows.Forms.RadioButton
    Friend WithEvents txtAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblAddress As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnAddress As Infragistics.Win.Misc.UltraButton
End Class
