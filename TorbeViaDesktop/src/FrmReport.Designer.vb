<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReport
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.rpt = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnPrint = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPrint, Me.btnClose})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Text = "In"
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "Đóng"
        Me.rpt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpt.Name = "rpt"
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.rpt)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "FrmReport"
        Me.Text = "Báo cáo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents rpt As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
End Class
