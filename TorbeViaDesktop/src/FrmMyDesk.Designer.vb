<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyDesk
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pic = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Center = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Fullscreen = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pic)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(696, 619)
        Me.Panel1.TabIndex = 0
        '
        'pic
        '
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
        Me.pic.Appearance = Appearance1
        Me.pic.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.pic.ContextMenuStrip = Me.ctMenu
        Me.pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic.Location = New System.Drawing.Point(10, 10)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(676, 599)
        Me.pic.TabIndex = 8
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Center, Me.T_Fullscreen})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(176, 48)
        '
        'T_Center
        '
        Me.T_Center.ForeColor = System.Drawing.Color.Navy
        Me.T_Center.Name = "T_Center"
        Me.T_Center.Size = New System.Drawing.Size(175, 22)
        Me.T_Center.Text = "Trung tâm"
        '
        'T_Fullscreen
        '
        Me.T_Fullscreen.ForeColor = System.Drawing.Color.Navy
        Me.T_Fullscreen.Name = "T_Fullscreen"
        Me.T_Fullscreen.Size = New System.Drawing.Size(175, 22)
        Me.T_Fullscreen.Text = "Toàn màn hình"
        '
        'frmMyDesk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(696, 619)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmMyDesk"
        Me.Text = "TorbeVia.Net"
        Me.Panel1.ResumeLayout(False)
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pic As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Center As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Fullscreen As System.Windows.Forms.ToolStripMenuItem
End Class
