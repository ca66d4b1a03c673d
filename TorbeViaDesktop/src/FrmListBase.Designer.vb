<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListBase
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.UltraLabel1 = New System.Windows.Forms.Label
        Me.tbManager = New System.Windows.Forms.ToolStrip
        Me.btnAdd = New System.Windows.Forms.ToolStripButton
        Me.btnEdit = New System.Windows.Forms.ToolStripButton
        Me.btnDel = New System.Windows.Forms.ToolStripButton
        Me.btnRefresh = New System.Windows.Forms.ToolStripButton
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.LabelBottom = New System.Windows.Forms.Label
        Me.tbManager.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(600, 30)
        Me.UltraLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbManager
        '
        Me.tbManager.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdd, Me.btnEdit, Me.btnDel, Me.btnRefresh})
        Me.tbManager.Name = "tbManager"
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "Thêm"
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = "Sửa"
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Text = "Xóa"
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Text = "Nạp lại"
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_DEL, Me.T_Refresh, Me.T_Export})
        Me.ctMenu.Name = "ctMenu"
        Me.T_Add.Name = "T_Add"
        Me.T_Add.Text = "Thêm mới"
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.Text = "Hiệu chỉnh"
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.Text = "Xóa"
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.Text = "Nạp lại"
        Me.T_Export.Name = "T_Export"
        Me.T_Export.Text = "Xuất Excel"
        '
        'Grid
        '
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Name = "Grid"
        '
        'LabelBottom
        '
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(600, 20)
        '
        'FrmListBase
        '
        Me.ClientSize = New System.Drawing.Size(700, 480)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.LabelBottom)
        Me.Controls.Add(Me.tbManager)
        Me.Controls.Add(Me.UltraLabel1)
        Me.KeyPreview = True
        Me.Name = "FrmListBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.tbManager.ResumeLayout(False)
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents UltraLabel1 As System.Windows.Forms.Label
    Friend WithEvents tbManager As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelBottom As System.Windows.Forms.Label
End Class
