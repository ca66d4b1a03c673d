Namespace Global.TorbeVia.Barcode
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class Form1
        Inherits System.Windows.Forms.Form

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
            MyBase.Dispose(disposing)
        End Sub
        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Me.Grid = New System.Windows.Forms.DataGridView
            Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel
            Me.btnClose = New System.Windows.Forms.Button
            Me.btnPrint = New System.Windows.Forms.Button
            Me.btnPreview = New System.Windows.Forms.Button
            Me.Doc = New System.Drawing.Printing.PrintDocument
            CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.pnlButtons.SuspendLayout()
            Me.SuspendLayout()
            '
            'Grid
            '
            Me.Grid.AllowUserToAddRows = False
            Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Grid.Name = "Grid"
            '
            'pnlButtons
            '
            Me.pnlButtons.Controls.Add(Me.btnClose)
            Me.pnlButtons.Controls.Add(Me.btnPrint)
            Me.pnlButtons.Controls.Add(Me.btnPreview)
            Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.pnlButtons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
            Me.pnlButtons.Height = 36
            Me.pnlButtons.Name = "pnlButtons"
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Text = "Đóng"
            Me.btnPrint.Name = "btnPrint"
            Me.btnPrint.Text = "In"
            Me.btnPreview.Name = "btnPreview"
            Me.btnPreview.Text = "Xem trước"
            '
            'Form1
            '
            Me.CancelButton = Me.btnClose
            Me.ClientSize = New System.Drawing.Size(720, 420)
            Me.Controls.Add(Me.Grid)
            Me.Controls.Add(Me.pnlButtons)
            Me.Name = "Form1"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "In mã vạch"
            CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.pnlButtons.ResumeLayout(False)
            Me.ResumeLayout(False)
        End Sub
        Friend WithEvents Grid As System.Windows.Forms.DataGridView
        Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
        Friend WithEvents btnClose As System.Windows.Forms.Button
        Friend WithEvents btnPrint As System.Windows.Forms.Button
        Friend WithEvents btnPreview As System.Windows.Forms.Button
        Friend WithEvents Doc As System.Drawing.Printing.PrintDocument
    End Class
End Namespace
