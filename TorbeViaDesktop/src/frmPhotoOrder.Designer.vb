<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhotoOrder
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnRotateLeftAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.bntPrev = New Infragistics.Win.Misc.UltraButton
        Me.bntNext = New Infragistics.Win.Misc.UltraButton
        Me.btnRotateLeft = New Infragistics.Win.Misc.UltraButton
        Me.btnRotateRight = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pic1
        '
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance1.ImageBackgroundStyle = CType(2, Infragistics.Win.ImageBackgroundStyle)
        Me.pic1.Appearance = Appearance1
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 0)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(480, 383)
        Me.pic1.TabIndex = 1
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.Controls.Add(Me.bntPrev)
        Me.UltraGroupBox1.Controls.Add(Me.bntNext)
        Me.UltraGroupBox1.Controls.Add(Me.btnRotateLeft)
        Me.UltraGroupBox1.Controls.Add(Me.btnRotateRight)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraGroupBox1.HeaderPosition = CType(10, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(480, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(61, 383)
        Me.UltraGroupBox1.TabIndex = 2
        '
        'bntPrev
        '
        Me.bntPrev.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance2.Image = My.Resources.Resources.nav_left_blue
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.bntPrev.Appearance = Appearance2
        Me.bntPrev.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bntPrev.ImageSize = New System.Drawing.Size(32, 32)
        Me.bntPrev.Location = New System.Drawing.Point(6, 214)
        Me.bntPrev.Name = "bntPrev"
        Me.bntPrev.Size = New System.Drawing.Size(51, 47)
        Me.bntPrev.TabIndex = 3
        Me.bntPrev.Visible = False
        '
        'bntNext
        '
        Me.bntNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance3.Image = My.Resources.Resources.nav_right_blue
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.bntNext.Appearance = Appearance3
        Me.bntNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bntNext.ImageSize = New System.Drawing.Size(32, 32)
        Me.bntNext.Location = New System.Drawing.Point(6, 161)
        Me.bntNext.Name = "bntNext"
        Me.bntNext.Size = New System.Drawing.Size(51, 47)
        Me.bntNext.TabIndex = 2
        Me.bntNext.Visible = False
        '
        'btnRotateLeft
        '
        Me.btnRotateLeft.Anchor = System.Windows.Forms.AnchorStyles.None
        btnRotateLeftAppearance.Image = My.Resources.Resources.shape_rotate_anticlockwise
        btnRotateLeftAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        btnRotateLeftAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRotateLeft.Appearance = btnRotateLeftAppearance
        Me.btnRotateLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRotateLeft.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnRotateLeft.Location = New System.Drawing.Point(6, 98)
        Me.btnRotateLeft.Name = "btnRotateLeft"
        Me.btnRotateLeft.Size = New System.Drawing.Size(51, 47)
        Me.btnRotateLeft.TabIndex = 1
        '
        'btnRotateRight
        '
        Me.btnRotateRight.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance4.Image = My.Resources.Resources.shape_rotate_clockwise
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRotateRight.Appearance = Appearance4
        Me.btnRotateRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRotateRight.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnRotateRight.Location = New System.Drawing.Point(6, 45)
        Me.btnRotateRight.Name = "btnRotateRight"
        Me.btnRotateRight.Size = New System.Drawing.Size(51, 47)
        Me.btnRotateRight.TabIndex = 0
        '
        'frmPhotoOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(541, 383)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frmPhotoOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPhotoOrder"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnRotateLeft As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnRotateRight As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntPrev As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntNext As Infragistics.Win.Misc.UltraButton
End Class
