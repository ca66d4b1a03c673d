<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLevelProduct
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLevelProduct))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblNameModel = New Infragistics.Win.Misc.UltraLabel()
        Me.lblModel = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNamethuonghieu = New Infragistics.Win.Misc.UltraLabel()
        Me.lblThuonghieu = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNamechungloai = New Infragistics.Win.Misc.UltraLabel()
        Me.lblChungloai = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNameGroup = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGroupPro = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNameBranch = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBranchPro = New Infragistics.Win.Misc.UltraLabel()
        Me.TV = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ctMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.ToolStripMenuItem1, Me.T_Search})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(158, 126)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(157, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "F6"
        Me.T_Edit.Size = New System.Drawing.Size(157, 22)
        Me.T_Edit.Text = "Hiệu chỉnh"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = Global.TorbeVia.Desktop.My.Resources.Resources.delete1
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(157, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(154, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(157, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(154, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = Global.TorbeVia.Desktop.My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(157, 22)
        Me.T_Search.Text = "Tìm kiếm"
        Me.T_Search.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ico6.ico")
        Me.ImageList1.Images.SetKeyName(1, "ico30_40.ico")
        Me.ImageList1.Images.SetKeyName(2, "ico16.ico")
        Me.ImageList1.Images.SetKeyName(3, "ico36.ico")
        Me.ImageList1.Images.SetKeyName(4, "ico20.ico")
        Me.ImageList1.Images.SetKeyName(5, "ico22.ico")
        '
        'LabelBottom
        '
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.SizeInPoints = 8.0!
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance16
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBottom.Location = New System.Drawing.Point(0, 491)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(748, 30)
        Me.LabelBottom.TabIndex = 42
        '
        'UltraLabel1
        '
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.SizeInPoints = 12.0!
        Appearance15.ForeColor = System.Drawing.SystemColors.ControlText
        Appearance15.Image = Global.TorbeVia.Desktop.My.Resources.Resources.cubes
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance15
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(748, 23)
        Me.UltraLabel1.TabIndex = 43
        Me.UltraLabel1.Text = "Phân cấp hàng hóa"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblNameModel)
        Me.Panel1.Controls.Add(Me.lblModel)
        Me.Panel1.Controls.Add(Me.lblNamethuonghieu)
        Me.Panel1.Controls.Add(Me.lblThuonghieu)
        Me.Panel1.Controls.Add(Me.lblNamechungloai)
        Me.Panel1.Controls.Add(Me.lblChungloai)
        Me.Panel1.Controls.Add(Me.lblNameGroup)
        Me.Panel1.Controls.Add(Me.lblGroupPro)
        Me.Panel1.Controls.Add(Me.lblNameBranch)
        Me.Panel1.Controls.Add(Me.lblBranchPro)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(534, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(214, 468)
        Me.Panel1.TabIndex = 44
        '
        'lblNameModel
        '
        Appearance11.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblNameModel.Appearance = Appearance11
        Me.lblNameModel.AutoSize = True
        Me.lblNameModel.Location = New System.Drawing.Point(11, 237)
        Me.lblNameModel.Name = "lblNameModel"
        Me.lblNameModel.Size = New System.Drawing.Size(74, 15)
        Me.lblNameModel.TabIndex = 9
        Me.lblNameModel.Text = "lblNameModel"
        '
        'lblModel
        '
        Appearance12.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblModel.Appearance = Appearance12
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(11, 217)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(45, 15)
        Me.lblModel.TabIndex = 8
        Me.lblModel.Text = "lblModel"
        '
        'lblNamethuonghieu
        '
        Appearance13.ForeColor = System.Drawing.Color.Blue
        Me.lblNamethuonghieu.Appearance = Appearance13
        Me.lblNamethuonghieu.AutoSize = True
        Me.lblNamethuonghieu.Location = New System.Drawing.Point(11, 188)
        Me.lblNamethuonghieu.Name = "lblNamethuonghieu"
        Me.lblNamethuonghieu.Size = New System.Drawing.Size(101, 15)
        Me.lblNamethuonghieu.TabIndex = 7
        Me.lblNamethuonghieu.Text = "lblNamethuonghieu"
        '
        'lblThuonghieu
        '
        Appearance14.ForeColor = System.Drawing.Color.Blue
        Me.lblThuonghieu.Appearance = Appearance14
        Me.lblThuonghieu.AutoSize = True
        Me.lblThuonghieu.Location = New System.Drawing.Point(11, 168)
        Me.lblThuonghieu.Name = "lblThuonghieu"
        Me.lblThuonghieu.Size = New System.Drawing.Size(72, 15)
        Me.lblThuonghieu.TabIndex = 6
        Me.lblThuonghieu.Text = "lblthuonghieu"
        '
        'lblNamechungloai
        '
        Appearance6.ForeColor = System.Drawing.Color.LightCoral
        Me.lblNamechungloai.Appearance = Appearance6
        Me.lblNamechungloai.AutoSize = True
        Me.lblNamechungloai.Location = New System.Drawing.Point(11, 137)
        Me.lblNamechungloai.Name = "lblNamechungloai"
        Me.lblNamechungloai.Size = New System.Drawing.Size(92, 15)
        Me.lblNamechungloai.TabIndex = 5
        Me.lblNamechungloai.Text = "lblNamechungloai"
        '
        'lblChungloai
        '
        Appearance7.ForeColor = System.Drawing.Color.LightCoral
        Me.lblChungloai.Appearance = Appearance7
        Me.lblChungloai.AutoSize = True
        Me.lblChungloai.Location = New System.Drawing.Point(11, 117)
        Me.lblChungloai.Name = "lblChungloai"
        Me.lblChungloai.Size = New System.Drawing.Size(65, 15)
        Me.lblChungloai.TabIndex = 4
        Me.lblChungloai.Text = "lblChungloai"
        '
        'lblNameGroup
        '
        Appearance10.ForeColor = System.Drawing.Color.Green
        Me.lblNameGroup.Appearance = Appearance10
        Me.lblNameGroup.AutoSize = True
        Me.lblNameGroup.Location = New System.Drawing.Point(11, 85)
        Me.lblNameGroup.Name = "lblNameGroup"
        Me.lblNameGroup.Size = New System.Drawing.Size(75, 15)
        Me.lblNameGroup.TabIndex = 3
        Me.lblNameGroup.Text = "lblNameGroup"
        '
        'lblGroupPro
        '
        Appearance8.ForeColor = System.Drawing.Color.Green
        Me.lblGroupPro.Appearance = Appearance8
        Me.lblGroupPro.AutoSize = True
        Me.lblGroupPro.Location = New System.Drawing.Point(11, 65)
        Me.lblGroupPro.Name = "lblGroupPro"
        Me.lblGroupPro.Size = New System.Drawing.Size(62, 15)
        Me.lblGroupPro.TabIndex = 2
        Me.lblGroupPro.Text = "lblGroupPro"
        '
        'lblNameBranch
        '
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNameBranch.Appearance = Appearance9
        Me.lblNameBranch.AutoSize = True
        Me.lblNameBranch.Location = New System.Drawing.Point(11, 35)
        Me.lblNameBranch.Name = "lblNameBranch"
        Me.lblNameBranch.Size = New System.Drawing.Size(79, 15)
        Me.lblNameBranch.TabIndex = 1
        Me.lblNameBranch.Text = "lblNameBranch"
        '
        'lblBranchPro
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBranchPro.Appearance = Appearance2
        Me.lblBranchPro.AutoSize = True
        Me.lblBranchPro.Location = New System.Drawing.Point(11, 15)
        Me.lblBranchPro.Name = "lblBranchPro"
        Me.lblBranchPro.Size = New System.Drawing.Size(67, 15)
        Me.lblBranchPro.TabIndex = 0
        Me.lblBranchPro.Text = "lblBranchPro"
        '
        'TV
        '
        Me.TV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TV.Location = New System.Drawing.Point(0, 23)
        Me.TV.Name = "TV"
        Me.TV.Size = New System.Drawing.Size(534, 468)
        Me.TV.TabIndex = 45
        '
        'frmLevelProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(748, 521)
        Me.Controls.Add(Me.TV)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.LabelBottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmLevelProduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLevelProduct"
        Me.ctMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblNameModel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblModel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblNamethuonghieu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblThuonghieu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblNamechungloai As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblChungloai As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblNameGroup As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGroupPro As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblNameBranch As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBranchPro As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TV As Infragistics.Win.UltraWinTree.UltraTree
End Class
