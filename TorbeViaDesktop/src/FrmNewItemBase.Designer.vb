<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewItemBase
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.tblFields = New System.Windows.Forms.TableLayoutPanel
        Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblFields
        '
        Me.tblFields.ColumnCount = 2
        Me.tblFields.AutoSize = True
        Me.tblFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblFields.Padding = New System.Windows.Forms.Padding(8)
        Me.tblFields.Name = "tblFields"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Controls.Add(Me.btnSave)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.pnlButtons.Height = 36
        Me.pnlButtons.Name = "pnlButtons"
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "Đóng"
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Lưu"
        '
        'FrmNewItemBase
        '
        Me.AcceptButton = Me.btnSave
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(460, 260)
        Me.Controls.Add(Me.tblFields)
        Me.Controls.Add(Me.pnlButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewItemBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents tblFields As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
