<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegUnikey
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegUnikey))
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.txtKey4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtKey3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtKey2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtKey1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtApp = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtKey4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKey3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKey2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKey1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.AliceBlue
        Appearance1.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 14.0!
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(465, 46)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Đăng Ký Sử Dụng"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(452, 52)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Để sử dụng chương trình xin vui lòng cung cấp cho chúng tôi dãy số bên dưới đ" & _
            "ể nhận key chính thức. Cảm ơn sự hổ trợ của quí khách !              (Điện thoại " & _
            "hỗ trợ: 08.12345678 )"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.cmdOK)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 235)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(465, 38)
        Me.UltraGroupBox1.TabIndex = 18
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(266, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 28)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Đăng ký"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(373, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 28)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "Thoát"
        '
        'txtKey4
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtKey4.Appearance = Appearance3
        Me.txtKey4.BackColor = System.Drawing.Color.White
        Me.txtKey4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey4.Location = New System.Drawing.Point(345, 186)
        Me.txtKey4.MaxLength = 4
        Me.txtKey4.Name = "txtKey4"
        Me.txtKey4.Size = New System.Drawing.Size(83, 24)
        Me.txtKey4.TabIndex = 26
        '
        'txtKey3
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.txtKey3.Appearance = Appearance9
        Me.txtKey3.BackColor = System.Drawing.Color.White
        Me.txtKey3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey3.Location = New System.Drawing.Point(239, 186)
        Me.txtKey3.MaxLength = 4
        Me.txtKey3.Name = "txtKey3"
        Me.txtKey3.Size = New System.Drawing.Size(83, 24)
        Me.txtKey3.TabIndex = 25
        '
        'txtKey2
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.txtKey2.Appearance = Appearance7
        Me.txtKey2.BackColor = System.Drawing.Color.White
        Me.txtKey2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey2.Location = New System.Drawing.Point(136, 186)
        Me.txtKey2.MaxLength = 4
        Me.txtKey2.Name = "txtKey2"
        Me.txtKey2.Size = New System.Drawing.Size(83, 24)
        Me.txtKey2.TabIndex = 24
        '
        'txtKey1
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.txtKey1.Appearance = Appearance2
        Me.txtKey1.BackColor = System.Drawing.Color.White
        Me.txtKey1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey1.Location = New System.Drawing.Point(34, 186)
        Me.txtKey1.MaxLength = 4
        Me.txtKey1.Name = "txtKey1"
        Me.txtKey1.Size = New System.Drawing.Size(83, 24)
        Me.txtKey1.TabIndex = 23
        '
        'txtApp
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtApp.Appearance = Appearance6
        Me.txtApp.BackColor = System.Drawing.Color.White
        Me.txtApp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApp.Location = New System.Drawing.Point(136, 110)
        Me.txtApp.MaxLength = 50
        Me.txtApp.Name = "txtApp"
        Me.txtApp.ReadOnly = True
        Me.txtApp.Size = New System.Drawing.Size(186, 24)
        Me.txtApp.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(335, 16)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Hãy nhập key chính vào dưới đây và nhấn nút ""Đăng ký"""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmRegUnikey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(465, 273)
        Me.Controls.Add(Me.txtKey4)
        Me.Controls.Add(Me.txtKey3)
        Me.Controls.Add(Me.txtKey2)
        Me.Controls.Add(Me.txtKey1)
        Me.Controls.Add(Me.txtApp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmRegUnikey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmRegUnikey"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.txtKey4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKey3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKey2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKey1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtKey4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKey3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKey2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKey1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtApp As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
