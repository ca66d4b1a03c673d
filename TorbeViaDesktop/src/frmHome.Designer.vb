<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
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
        Me._frmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.llblAddRemove = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.g2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.g3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.g4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.g1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel
        Me.g5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.g6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.g7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.g8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel1.SuspendLayout()
        CType(Me.g2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.g1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.g5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_frmMain_Toolbars_Dock_Area_Bottom
        '
        Me._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 657)
        Me._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom"
        Me._frmMain_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(853, 0)
        '
        '_frmMain_Toolbars_Dock_Area_Left
        '
        Me._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left"
        Me._frmMain_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 657)
        '
        '_frmMain_Toolbars_Dock_Area_Right
        '
        Me._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(853, 0)
        Me._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right"
        Me._frmMain_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 657)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.llblAddRemove)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(853, 22)
        Me.Panel1.TabIndex = 4
        '
        'llblAddRemove
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Appearance1.TextVAlignAsString = "Middle"
        Me.llblAddRemove.Appearance = Appearance1
        Me.llblAddRemove.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.llblAddRemove.Dock = System.Windows.Forms.DockStyle.Right
        Me.llblAddRemove.Location = New System.Drawing.Point(795, 0)
        Me.llblAddRemove.Name = "llblAddRemove"
        Me.llblAddRemove.Size = New System.Drawing.Size(58, 22)
        Me.llblAddRemove.TabIndex = 4
        Me.llblAddRemove.TabStop = True
        Me.llblAddRemove.TreatValueAs = Infragistics.Win.FormattedLinkLabel.TreatValueAs.URL
        Me.llblAddRemove.UnderlineLinks = Infragistics.Win.FormattedLinkLabel.UnderlineLink.MouseOver
        Me.llblAddRemove.Value = "Tùy Chọn"
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 12.0!
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(853, 22)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Màn hình chính"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 28)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(289, 629)
        Me.FlowLayoutPanel1.TabIndex = 11
        '
        'g2
        '
        Me.g2.Dock = System.Windows.Forms.DockStyle.Top
        Me.g2.Location = New System.Drawing.Point(3, 119)
        Me.g2.Name = "g2"
        Me.g2.Size = New System.Drawing.Size(555, 110)
        Me.g2.TabIndex = 0
        Me.g2.Text = "UltraGroupBox2"
        '
        'g3
        '
        Me.g3.Dock = System.Windows.Forms.DockStyle.Top
        Me.g3.Location = New System.Drawing.Point(3, 235)
        Me.g3.Name = "g3"
        Me.g3.Size = New System.Drawing.Size(555, 110)
        Me.g3.TabIndex = 0
        Me.g3.Text = "UltraGroupBox3"
        '
        'g4
        '
        Me.g4.Dock = System.Windows.Forms.DockStyle.Top
        Me.g4.Location = New System.Drawing.Point(3, 351)
        Me.g4.Name = "g4"
        Me.g4.Size = New System.Drawing.Size(555, 271)
        Me.g4.TabIndex = 0
        Me.g4.Text = "UltraGroupBox4"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.g1)
        Me.FlowLayoutPanel2.Controls.Add(Me.g2)
        Me.FlowLayoutPanel2.Controls.Add(Me.g3)
        Me.FlowLayoutPanel2.Controls.Add(Me.g4)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 22)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(853, 635)
        Me.FlowLayoutPanel2.TabIndex = 11
        '
        'g1
        '
        Me.g1.Dock = System.Windows.Forms.DockStyle.Top
        Me.g1.Location = New System.Drawing.Point(3, 3)
        Me.g1.Name = "g1"
        Me.g1.Size = New System.Drawing.Size(558, 110)
        Me.g1.TabIndex = 0
        Me.g1.Text = "UltraGroupBox1"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.g5)
        Me.FlowLayoutPanel3.Controls.Add(Me.g6)
        Me.FlowLayoutPanel3.Controls.Add(Me.g7)
        Me.FlowLayoutPanel3.Controls.Add(Me.g8)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(564, 22)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(289, 635)
        Me.FlowLayoutPanel3.TabIndex = 11
        '
        'g5
        '
        Me.g5.Dock = System.Windows.Forms.DockStyle.Top
        Me.g5.Location = New System.Drawing.Point(3, 3)
        Me.g5.Name = "g5"
        Me.g5.Size = New System.Drawing.Size(280, 110)
        Me.g5.TabIndex = 0
        Me.g5.Text = "UltraGroupBox5"
        '
        'g6
        '
        Me.g6.Dock = System.Windows.Forms.DockStyle.Top
        Me.g6.Location = New System.Drawing.Point(3, 119)
        Me.g6.Name = "g6"
        Me.g6.Size = New System.Drawing.Size(280, 110)
        Me.g6.TabIndex = 0
        Me.g6.Text = "UltraGroupBox6"
        '
        'g7
        '
        Me.g7.Dock = System.Windows.Forms.DockStyle.Top
        Me.g7.Location = New System.Drawing.Point(3, 235)
        Me.g7.Name = "g7"
        Me.g7.Size = New System.Drawing.Size(280, 271)
        Me.g7.TabIndex = 0
        Me.g7.Text = "UltraGroupBox7"
        '
        'g8
        '
        Me.g8.Dock = System.Windows.Forms.DockStyle.Top
        Me.g8.Location = New System.Drawing.Point(3, 512)
        Me.g8.Name = "g8"
        Me.g8.Size = New System.Drawing.Size(280, 110)
        Me.g8.TabIndex = 0
        Me.g8.Text = "UltraGroupBox8"
        '
        'frmHome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(853, 657)
        Me.Controls.Add(Me.FlowLayoutPanel3)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmHome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrabeZo"
        Me.Panel1.ResumeLayout(False)
        CType(Me.g2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        CType(Me.g1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        CType(Me.g5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents llblAddRemove As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents g2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents g3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents g4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents g5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents g6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents g7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents g8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents g1 As Infragistics.Win.Misc.UltraGroupBox

End Class
