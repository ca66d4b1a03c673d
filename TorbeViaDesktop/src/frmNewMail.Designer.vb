<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewMail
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.PAttach = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnAttach = New Infragistics.Win.Misc.UltraButton()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.btnCc = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnTo = New Infragistics.Win.Misc.UltraButton()
        Me.btnSend = New Infragistics.Win.Misc.UltraButton()
        Me.txtCc = New System.Windows.Forms.TextBox()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.txtContent = New System.Windows.Forms.RichTextBox()
        Me.CMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Remove = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CMenu.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PAttach
        '
        Me.PAttach.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PAttach.Location = New System.Drawing.Point(166, 84)
        Me.PAttach.Name = "PAttach"
        Me.PAttach.Size = New System.Drawing.Size(754, 29)
        Me.PAttach.TabIndex = 8
        '
        'btnAttach
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.btnAttach.Appearance = Appearance1
        Me.btnAttach.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FloatingBorderlessButton
        Me.btnAttach.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance7.BackColor = System.Drawing.Color.Yellow
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnAttach.HotTrackAppearance = Appearance7
        Me.btnAttach.Location = New System.Drawing.Point(85, 83)
        Me.btnAttach.Name = "btnAttach"
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.GlossyHorizontal
        Me.btnAttach.PressedAppearance = Appearance8
        Me.btnAttach.Size = New System.Drawing.Size(73, 23)
        Me.btnAttach.TabIndex = 7
        Me.btnAttach.Text = "Attach file"
        Me.btnAttach.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAttach.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.Location = New System.Drawing.Point(166, 61)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(754, 20)
        Me.txtSubject.TabIndex = 6
        '
        'btnCc
        '
        Appearance9.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance9.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Me.btnCc.Appearance = Appearance9
        Me.btnCc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FloatingBorderlessButton
        Me.btnCc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance10.BackColor = System.Drawing.Color.Yellow
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnCc.HotTrackAppearance = Appearance10
        Me.btnCc.Location = New System.Drawing.Point(92, 39)
        Me.btnCc.Name = "btnCc"
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.GlossyHorizontal
        Me.btnCc.PressedAppearance = Appearance16
        Me.btnCc.Size = New System.Drawing.Size(66, 23)
        Me.btnCc.TabIndex = 3
        Me.btnCc.Text = "Cc ..."
        Me.btnCc.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(96, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Subject"
        '
        'btnTo
        '
        Appearance14.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance14.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.btnTo.Appearance = Appearance14
        Me.btnTo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FloatingBorderlessButton
        Me.btnTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance13.BackColor = System.Drawing.Color.Yellow
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnTo.HotTrackAppearance = Appearance13
        Me.btnTo.Location = New System.Drawing.Point(92, 15)
        Me.btnTo.Name = "btnTo"
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.GlossyHorizontal
        Me.btnTo.PressedAppearance = Appearance12
        Me.btnTo.Size = New System.Drawing.Size(66, 23)
        Me.btnTo.TabIndex = 1
        Me.btnTo.Text = "To ..."
        Me.btnTo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSend
        '
        Appearance11.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance11.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.btnSend.Appearance = Appearance11
        Me.btnSend.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FloatingBorderlessButton
        Me.btnSend.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance15.BackColor = System.Drawing.Color.Yellow
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnSend.HotTrackAppearance = Appearance15
        Me.btnSend.Location = New System.Drawing.Point(11, 15)
        Me.btnSend.Name = "btnSend"
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlossyHorizontal
        Me.btnSend.PressedAppearance = Appearance3
        Me.btnSend.Size = New System.Drawing.Size(75, 47)
        Me.btnSend.TabIndex = 0
        Me.btnSend.Text = "Send"
        Me.btnSend.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSend.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtCc
        '
        Me.txtCc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCc.Location = New System.Drawing.Point(166, 39)
        Me.txtCc.Name = "txtCc"
        Me.txtCc.Size = New System.Drawing.Size(754, 20)
        Me.txtCc.TabIndex = 4
        '
        'txtTo
        '
        Me.txtTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTo.Location = New System.Drawing.Point(166, 16)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(754, 20)
        Me.txtTo.TabIndex = 2
        '
        'txtContent
        '
        Me.txtContent.Location = New System.Drawing.Point(11, 143)
        Me.txtContent.Name = "txtContent"
        Me.txtContent.Size = New System.Drawing.Size(911, 434)
        Me.txtContent.TabIndex = 2
        Me.txtContent.Text = ""
        '
        'CMenu
        '
        Me.CMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Remove, Me.T_Open})
        Me.CMenu.Name = "CMenu"
        Me.CMenu.Size = New System.Drawing.Size(123, 48)
        '
        'T_Remove
        '
        Me.T_Remove.Name = "T_Remove"
        Me.T_Remove.Size = New System.Drawing.Size(122, 22)
        Me.T_Remove.Text = "Remove"
        '
        'T_Open
        '
        Me.T_Open.Name = "T_Open"
        Me.T_Open.Size = New System.Drawing.Size(122, 22)
        Me.T_Open.Text = "Open file"
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 12.0!
        Appearance2.ForeColor = System.Drawing.SystemColors.ControlText
        Appearance2.Image = My.Resources.Resources.Email_
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(951, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Gởi Mail"
        '
        'LabelBottom
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.SizeInPoints = 8.0!
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance6
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 630)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(951, 30)
        Me.LabelBottom.TabIndex = 3
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRectangle
        Appearance5.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance5
        Me.UltraGroupBox1.Controls.Add(Me.PAttach)
        Me.UltraGroupBox1.Controls.Add(Me.btnAttach)
        Me.UltraGroupBox1.Controls.Add(Me.txtContent)
        Me.UltraGroupBox1.Controls.Add(Me.txtSubject)
        Me.UltraGroupBox1.Controls.Add(Me.btnCc)
        Me.UltraGroupBox1.Controls.Add(Me.txtTo)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.txtCc)
        Me.UltraGroupBox1.Controls.Add(Me.btnTo)
        Me.UltraGroupBox1.Controls.Add(Me.btnSend)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(8, 31)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(935, 594)
        Me.UltraGroupBox1.TabIndex = 4
        '
        'frmNewMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(951, 660)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.LabelBottom)
        Me.Controls.Add(Me.UltraLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmNewMail"
        Me.CMenu.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCc As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Remove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PAttach As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txtContent As System.Windows.Forms.RichTextBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnSend As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnTo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCc As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAttach As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
End Class
