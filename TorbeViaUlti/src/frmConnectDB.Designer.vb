<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConnectDB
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPWD = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.bntConnect = New System.Windows.Forms.Button
        Me.bntSAVE = New System.Windows.Forms.Button
        Me.txtSRV = New System.Windows.Forms.ComboBox
        Me.txtDB = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Máy chủ"
        '
        'txtUID
        '
        Me.txtUID.Location = New System.Drawing.Point(132, 41)
        Me.txtUID.Name = "txtUID"
        Me.txtUID.Size = New System.Drawing.Size(169, 20)
        Me.txtUID.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Tên đăng nhập"
        '
        'txtPWD
        '
        Me.txtPWD.Location = New System.Drawing.Point(132, 67)
        Me.txtPWD.Name = "txtPWD"
        Me.txtPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPWD.Size = New System.Drawing.Size(169, 20)
        Me.txtPWD.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Mật khẩu"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Dữ liệu"
        '
        'bntConnect
        '
        Me.bntConnect.Location = New System.Drawing.Point(132, 130)
        Me.bntConnect.Name = "bntConnect"
        Me.bntConnect.Size = New System.Drawing.Size(85, 24)
        Me.bntConnect.TabIndex = 4
        Me.bntConnect.Text = "Kết nối"
        Me.bntConnect.UseVisualStyleBackColor = True
        '
        'bntSAVE
        '
        Me.bntSAVE.Enabled = False
        Me.bntSAVE.Location = New System.Drawing.Point(241, 130)
        Me.bntSAVE.Name = "bntSAVE"
        Me.bntSAVE.Size = New System.Drawing.Size(85, 24)
        Me.bntSAVE.TabIndex = 5
        Me.bntSAVE.Text = "Lưu"
        Me.bntSAVE.UseVisualStyleBackColor = True
        '
        'txtSRV
        '
        Me.txtSRV.FormattingEnabled = True
        Me.txtSRV.Location = New System.Drawing.Point(132, 15)
        Me.txtSRV.Name = "txtSRV"
        Me.txtSRV.Size = New System.Drawing.Size(169, 21)
        Me.txtSRV.TabIndex = 0
        '
        'txtDB
        '
        Me.txtDB.Enabled = False
        Me.txtDB.FormattingEnabled = True
        Me.txtDB.Location = New System.Drawing.Point(132, 93)
        Me.txtDB.Name = "txtDB"
        Me.txtDB.Size = New System.Drawing.Size(169, 21)
        Me.txtDB.TabIndex = 3
        '
        'frmConnectDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(355, 166)
        Me.Controls.Add(Me.txtDB)
        Me.Controls.Add(Me.txtSRV)
        Me.Controls.Add(Me.bntSAVE)
        Me.Controls.Add(Me.bntConnect)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPWD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtUID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConnectDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kết nối dữ liệu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPWD As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bntConnect As System.Windows.Forms.Button
    Friend WithEvents bntSAVE As System.Windows.Forms.Button
    Friend WithEvents txtSRV As System.Windows.Forms.ComboBox
    Friend WithEvents txtDB As System.Windows.Forms.ComboBox
End Class
