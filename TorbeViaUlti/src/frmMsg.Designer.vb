<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsg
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance2 = New Infragistics.Win.Appearance
        Appearance3 = New Infragistics.Win.Appearance
        Appearance4 = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMsg))
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.gbxFunction = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnNo = New Infragistics.Win.Misc.UltraButton
        Me.btnYes = New Infragistics.Win.Misc.UltraButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pbxIcon = New System.Windows.Forms.PictureBox
        CType(Me.gbxFunction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxFunction.SuspendLayout()
        CType(Me.pbxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMsg
        '
        Me.lblMsg.Location = New System.Drawing.Point(72, 24)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(260, 84)
        Me.lblMsg.TabIndex = 1
        Me.lblMsg.Text = "zvxvxcvdfhggfhghfgghfjfghfghgfhfghgfhfhfghfghfghfghfghdfgdfgdfgdfgdfgdgdgdfgdfgdfgdfgdfgdfdfgdfgdfgfdgdfgdfgdfgdfgfdgdfgdfgdfgdf"
        '
        'gbxFunction
        '
        Appearance1.BorderColor = System.Drawing.Color.Brown
        Me.gbxFunction.Appearance = Appearance1
        Me.gbxFunction.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.gbxFunction.Controls.Add(Me.btnExit)
        Me.gbxFunction.Controls.Add(Me.btnNo)
        Me.gbxFunction.Controls.Add(Me.btnYes)
        Me.gbxFunction.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbxFunction.Location = New System.Drawing.Point(0, 110)
        Me.gbxFunction.Name = "gbxFunction"
        Me.gbxFunction.Size = New System.Drawing.Size(338, 39)
        Me.gbxFunction.TabIndex = 2
        '
        'btnExit
        '
        Appearance5.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance5.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance5.Image = Global.TorbeVia.Ulti.My.Resources.Resources.sign_stop
        Me.btnExit.Appearance = Appearance5
        Me.btnExit.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor2 = System.Drawing.Color.Transparent
        Appearance6.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnExit.HotTrackAppearance = Appearance6
        Me.btnExit.Location = New System.Drawing.Point(236, 9)
        Me.btnExit.Name = "btnExit"
        Appearance7.BackColor = System.Drawing.Color.Gold
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = CType(16, Infragistics.Win.GradientStyle)
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor2 = System.Drawing.Color.Transparent
        Appearance7.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnExit.PressedAppearance = Appearance7
        Me.btnExit.Size = New System.Drawing.Size(96, 25)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "&Thoát (ESC)"
        Me.ToolTip1.SetToolTip(Me.btnExit, "ESC")
        Me.btnExit.UseAppStyling = False
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnNo
        '
        Appearance8.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance8.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance8.Image = Global.TorbeVia.Ulti.My.Resources.Resources.forbidden
        Me.btnNo.Appearance = Appearance8
        Me.btnNo.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.btnNo.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance9.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Appearance9.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnNo.HotTrackAppearance = Appearance9
        Me.btnNo.Location = New System.Drawing.Point(122, 9)
        Me.btnNo.Name = "btnNo"
        Appearance10.BackColor = System.Drawing.Color.Gold
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = CType(16, Infragistics.Win.GradientStyle)
        Appearance10.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Appearance10.BorderColor2 = System.Drawing.Color.Transparent
        Appearance10.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnNo.PressedAppearance = Appearance10
        Me.btnNo.Size = New System.Drawing.Size(108, 25)
        Me.btnNo.TabIndex = 0
        Me.btnNo.Text = "&Không (Ctrl+K)"
        Me.ToolTip1.SetToolTip(Me.btnNo, "Ctrl + K")
        Me.btnNo.UseAppStyling = False
        Me.btnNo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnYes
        '
        Appearance2.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance2.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance2.Image = Global.TorbeVia.Ulti.My.Resources.Resources.check
        Me.btnYes.Appearance = Appearance2
        Me.btnYes.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.btnYes.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance3.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnYes.HotTrackAppearance = Appearance3
        Me.btnYes.Location = New System.Drawing.Point(17, 9)
        Me.btnYes.Name = "btnYes"
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(16, Infragistics.Win.GradientStyle)
        Appearance4.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.btnYes.PressedAppearance = Appearance4
        Me.btnYes.Size = New System.Drawing.Size(99, 25)
        Me.btnYes.TabIndex = 0
        Me.btnYes.Text = "&Có (Ctrl+C)"
        Me.ToolTip1.SetToolTip(Me.btnYes, "Ctrl + C")
        Me.btnYes.UseAppStyling = False
        Me.btnYes.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnYes.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pbxIcon
        '
        Me.pbxIcon.Location = New System.Drawing.Point(6, 11)
        Me.pbxIcon.Name = "pbxIcon"
        Me.pbxIcon.Size = New System.Drawing.Size(63, 64)
        Me.pbxIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbxIcon.TabIndex = 0
        Me.pbxIcon.TabStop = False
        '
        'frmMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(338, 149)
        Me.Controls.Add(Me.gbxFunction)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.pbxIcon)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MessageBox"
        CType(Me.gbxFunction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxFunction.ResumeLayout(False)
        CType(Me.pbxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbxIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblMsg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gbxFunction As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnYes As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
