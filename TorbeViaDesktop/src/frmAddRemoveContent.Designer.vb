<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRemoveContent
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nhóm 5")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nhóm 6")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nhóm 7")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nhóm 8")
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nhóm 1")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nhóm 2")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nhóm 3")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nhóm 4")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.listRight = New System.Windows.Forms.ListView
        Me.listLeft = New System.Windows.Forms.ListView
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.btnOk = New Infragistics.Win.Misc.UltraButton
        Me.btnMoveDownRight = New Infragistics.Win.Misc.UltraButton
        Me.btnMoveDownLeft = New Infragistics.Win.Misc.UltraButton
        Me.btnMoveUpRight = New Infragistics.Win.Misc.UltraButton
        Me.btnHelp = New Infragistics.Win.Misc.UltraButton
        Me.btnMoveUpLeft = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(506, 46)
        Me.Panel1.TabIndex = 5
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.Navy
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(506, 46)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Để chỉnh sửa nội dung được xuất hiện trên Trang chủ Công ty của bạn, hãy nhấp vào " & _
            "hộp kiểm tra"
        '
        'UltraGroupBox1
        '
        Appearance2.BackColor = System.Drawing.Color.AliceBlue
        Me.UltraGroupBox1.Appearance = Appearance2
        Me.UltraGroupBox1.Controls.Add(Me.listRight)
        Me.UltraGroupBox1.Controls.Add(Me.listLeft)
        Me.UltraGroupBox1.Controls.Add(Me.btnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.btnOk)
        Me.UltraGroupBox1.Controls.Add(Me.btnMoveDownRight)
        Me.UltraGroupBox1.Controls.Add(Me.btnMoveDownLeft)
        Me.UltraGroupBox1.Controls.Add(Me.btnMoveUpRight)
        Me.UltraGroupBox1.Controls.Add(Me.btnHelp)
        Me.UltraGroupBox1.Controls.Add(Me.btnMoveUpLeft)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 46)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(506, 341)
        Me.UltraGroupBox1.TabIndex = 6
        '
        'listRight
        '
        Me.listRight.CheckBoxes = True
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.StateImageIndex = 0
        Me.listRight.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8})
        Me.listRight.Location = New System.Drawing.Point(271, 49)
        Me.listRight.Name = "listRight"
        Me.listRight.Size = New System.Drawing.Size(172, 170)
        Me.listRight.TabIndex = 3
        Me.listRight.UseCompatibleStateImageBehavior = False
        Me.listRight.View = System.Windows.Forms.View.List
        '
        'listLeft
        '
        Me.listLeft.CheckBoxes = True
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        Me.listLeft.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4})
        Me.listLeft.Location = New System.Drawing.Point(49, 49)
        Me.listLeft.Name = "listLeft"
        Me.listLeft.Size = New System.Drawing.Size(172, 170)
        Me.listLeft.TabIndex = 3
        Me.listLeft.UseCompatibleStateImageBehavior = False
        Me.listLeft.View = System.Windows.Forms.View.List
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(417, 283)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 21)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Thoát"
        Me.btnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOk
        '
        Me.btnOk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnOk.Location = New System.Drawing.Point(336, 283)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 21)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "Cập nhật"
        Me.btnOk.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnMoveDownRight
        '
        Me.btnMoveDownRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnMoveDownRight.Location = New System.Drawing.Point(368, 243)
        Me.btnMoveDownRight.Name = "btnMoveDownRight"
        Me.btnMoveDownRight.Size = New System.Drawing.Size(75, 21)
        Me.btnMoveDownRight.TabIndex = 2
        Me.btnMoveDownRight.Text = "Xuống"
        Me.btnMoveDownRight.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnMoveDownLeft
        '
        Me.btnMoveDownLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnMoveDownLeft.Location = New System.Drawing.Point(146, 243)
        Me.btnMoveDownLeft.Name = "btnMoveDownLeft"
        Me.btnMoveDownLeft.Size = New System.Drawing.Size(75, 21)
        Me.btnMoveDownLeft.TabIndex = 2
        Me.btnMoveDownLeft.Text = "Xuống"
        Me.btnMoveDownLeft.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnMoveUpRight
        '
        Me.btnMoveUpRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnMoveUpRight.Location = New System.Drawing.Point(271, 243)
        Me.btnMoveUpRight.Name = "btnMoveUpRight"
        Me.btnMoveUpRight.Size = New System.Drawing.Size(75, 21)
        Me.btnMoveUpRight.TabIndex = 2
        Me.btnMoveUpRight.Text = "Lên"
        Me.btnMoveUpRight.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnHelp
        '
        Me.btnHelp.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnHelp.Location = New System.Drawing.Point(11, 283)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 21)
        Me.btnHelp.TabIndex = 2
        Me.btnHelp.Text = "Trợ giúp"
        Me.btnHelp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnMoveUpLeft
        '
        Me.btnMoveUpLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnMoveUpLeft.Location = New System.Drawing.Point(49, 243)
        Me.btnMoveUpLeft.Name = "btnMoveUpLeft"
        Me.btnMoveUpLeft.Size = New System.Drawing.Size(75, 21)
        Me.btnMoveUpLeft.TabIndex = 2
        Me.btnMoveUpLeft.Text = "Lên"
        Me.btnMoveUpLeft.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Navy
        Appearance3.TextVAlignAsString = "Bottom"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.Location = New System.Drawing.Point(271, 26)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(142, 21)
        Me.UltraLabel3.TabIndex = 0
        Me.UltraLabel3.Text = "Cột phải"
        '
        'UltraLabel2
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.Navy
        Appearance4.TextVAlignAsString = "Bottom"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.Location = New System.Drawing.Point(49, 26)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(137, 21)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Cột trái"
        '
        'frmAddRemoveContent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(506, 387)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddRemoveContent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnMoveDownLeft As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnHelp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnMoveUpLeft As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnMoveDownRight As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnMoveUpRight As Infragistics.Win.Misc.UltraButton
    Friend WithEvents listRight As System.Windows.Forms.ListView
    Friend WithEvents listLeft As System.Windows.Forms.ListView
End Class
