<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputDiscount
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
        Me.ChDis1 = New System.Windows.Forms.CheckBox
        Me.ChDis2 = New System.Windows.Forms.CheckBox
        Me.txtdis1 = New System.Windows.Forms.TextBox
        Me.txtDis2 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ChDis1
        '
        Me.ChDis1.AutoSize = True
        Me.ChDis1.Checked = True
        Me.ChDis1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChDis1.Location = New System.Drawing.Point(46, 53)
        Me.ChDis1.Name = "ChDis1"
        Me.ChDis1.Size = New System.Drawing.Size(86, 17)
        Me.ChDis1.TabIndex = 2
        Me.ChDis1.Text = "Chiết khấu 1"
        Me.ChDis1.UseVisualStyleBackColor = True
        '
        'ChDis2
        '
        Me.ChDis2.AutoSize = True
        Me.ChDis2.Checked = True
        Me.ChDis2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChDis2.Location = New System.Drawing.Point(46, 101)
        Me.ChDis2.Name = "ChDis2"
        Me.ChDis2.Size = New System.Drawing.Size(86, 17)
        Me.ChDis2.TabIndex = 3
        Me.ChDis2.Text = "Chiết khấu 2"
        Me.ChDis2.UseVisualStyleBackColor = True
        '
        'txtdis1
        '
        Me.txtdis1.Location = New System.Drawing.Point(156, 50)
        Me.txtdis1.Name = "txtdis1"
        Me.txtdis1.Size = New System.Drawing.Size(74, 20)
        Me.txtdis1.TabIndex = 0
        Me.txtdis1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDis2
        '
        Me.txtDis2.Location = New System.Drawing.Point(156, 99)
        Me.txtDis2.Name = "txtDis2"
        Me.txtDis2.Size = New System.Drawing.Size(74, 20)
        Me.txtDis2.TabIndex = 1
        Me.txtDis2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(56, 168)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Áp dụng"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(181, 168)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(91, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Thoát"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmInputDiscount
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(284, 244)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtDis2)
        Me.Controls.Add(Me.txtdis1)
        Me.Controls.Add(Me.ChDis2)
        Me.Controls.Add(Me.ChDis1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInputDiscount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmInputDiscount"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChDis1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChDis2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtdis1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDis2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
