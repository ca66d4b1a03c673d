<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShift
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dtfromS1 = New System.Windows.Forms.DateTimePicker
        Me.chCa1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtToS1 = New System.Windows.Forms.DateTimePicker
        Me.dtfromS2 = New System.Windows.Forms.DateTimePicker
        Me.chCa2 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtToS2 = New System.Windows.Forms.DateTimePicker
        Me.dtfromS3 = New System.Windows.Forms.DateTimePicker
        Me.chCa3 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtToS3 = New System.Windows.Forms.DateTimePicker
        Me.txtID1 = New System.Windows.Forms.TextBox
        Me.txtID2 = New System.Windows.Forms.TextBox
        Me.txtID3 = New System.Windows.Forms.TextBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnClose = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtfromS1
        '
        Me.dtfromS1.CustomFormat = "HH:mm"
        Me.dtfromS1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtfromS1.Location = New System.Drawing.Point(107, 14)
        Me.dtfromS1.Name = "dtfromS1"
        Me.dtfromS1.ShowUpDown = True
        Me.dtfromS1.Size = New System.Drawing.Size(65, 21)
        Me.dtfromS1.TabIndex = 1
        Me.dtfromS1.Value = New Date(1900, 1, 1, 8, 0, 0, 0)
        '
        'chCa1
        '
        Me.chCa1.AutoSize = True
        Me.chCa1.Location = New System.Drawing.Point(34, 17)
        Me.chCa1.Name = "chCa1"
        Me.chCa1.Size = New System.Drawing.Size(48, 17)
        Me.chCa1.TabIndex = 2
        Me.chCa1.Text = "Ca 1"
        Me.chCa1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(192, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "đến"
        '
        'dtToS1
        '
        Me.dtToS1.CustomFormat = "HH:mm"
        Me.dtToS1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtToS1.Location = New System.Drawing.Point(240, 14)
        Me.dtToS1.Name = "dtToS1"
        Me.dtToS1.ShowUpDown = True
        Me.dtToS1.Size = New System.Drawing.Size(65, 21)
        Me.dtToS1.TabIndex = 4
        Me.dtToS1.Value = New Date(1900, 1, 1, 12, 0, 0, 0)
        '
        'dtfromS2
        '
        Me.dtfromS2.CustomFormat = "HH:mm"
        Me.dtfromS2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtfromS2.Location = New System.Drawing.Point(107, 40)
        Me.dtfromS2.Name = "dtfromS2"
        Me.dtfromS2.ShowUpDown = True
        Me.dtfromS2.Size = New System.Drawing.Size(65, 21)
        Me.dtfromS2.TabIndex = 1
        Me.dtfromS2.Value = New Date(1900, 1, 1, 13, 0, 0, 0)
        '
        'chCa2
        '
        Me.chCa2.AutoSize = True
        Me.chCa2.Location = New System.Drawing.Point(34, 43)
        Me.chCa2.Name = "chCa2"
        Me.chCa2.Size = New System.Drawing.Size(48, 17)
        Me.chCa2.TabIndex = 2
        Me.chCa2.Text = "Ca 2"
        Me.chCa2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(192, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "đến"
        '
        'dtToS2
        '
        Me.dtToS2.CustomFormat = "HH:mm"
        Me.dtToS2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtToS2.Location = New System.Drawing.Point(240, 40)
        Me.dtToS2.Name = "dtToS2"
        Me.dtToS2.ShowUpDown = True
        Me.dtToS2.Size = New System.Drawing.Size(65, 21)
        Me.dtToS2.TabIndex = 4
        Me.dtToS2.Value = New Date(1900, 1, 1, 17, 0, 0, 0)
        '
        'dtfromS3
        '
        Me.dtfromS3.CustomFormat = "HH:mm"
        Me.dtfromS3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtfromS3.Location = New System.Drawing.Point(107, 66)
        Me.dtfromS3.Name = "dtfromS3"
        Me.dtfromS3.ShowUpDown = True
        Me.dtfromS3.Size = New System.Drawing.Size(65, 21)
        Me.dtfromS3.TabIndex = 1
        Me.dtfromS3.Value = New Date(1900, 1, 1, 18, 0, 0, 0)
        '
        'chCa3
        '
        Me.chCa3.AutoSize = True
        Me.chCa3.Location = New System.Drawing.Point(34, 69)
        Me.chCa3.Name = "chCa3"
        Me.chCa3.Size = New System.Drawing.Size(48, 17)
        Me.chCa3.TabIndex = 2
        Me.chCa3.Text = "Ca 3"
        Me.chCa3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(192, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "đến"
        '
        'dtToS3
        '
        Me.dtToS3.CustomFormat = "HH:mm"
        Me.dtToS3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtToS3.Location = New System.Drawing.Point(240, 66)
        Me.dtToS3.Name = "dtToS3"
        Me.dtToS3.ShowUpDown = True
        Me.dtToS3.Size = New System.Drawing.Size(65, 21)
        Me.dtToS3.TabIndex = 4
        Me.dtToS3.Value = New Date(1900, 1, 1, 23, 0, 0, 0)
        '
        'txtID1
        '
        Me.txtID1.Location = New System.Drawing.Point(311, 14)
        Me.txtID1.Name = "txtID1"
        Me.txtID1.Size = New System.Drawing.Size(27, 21)
        Me.txtID1.TabIndex = 7
        Me.txtID1.Visible = False
        '
        'txtID2
        '
        Me.txtID2.Location = New System.Drawing.Point(311, 43)
        Me.txtID2.Name = "txtID2"
        Me.txtID2.Size = New System.Drawing.Size(27, 21)
        Me.txtID2.TabIndex = 7
        Me.txtID2.Visible = False
        '
        'txtID3
        '
        Me.txtID3.Location = New System.Drawing.Point(311, 66)
        Me.txtID3.Name = "txtID3"
        Me.txtID3.Size = New System.Drawing.Size(27, 21)
        Me.txtID3.TabIndex = 7
        Me.txtID3.Visible = False
        '
        'UltraLabel1
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 14.0!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.Image = My.Resources.Resources.table_sql_check
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(360, 46)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.Text = "CA LÀM VIỆC"
        '
        'UltraGroupBox1
        '
        Appearance11.BackColor = System.Drawing.Color.AliceBlue
        Me.UltraGroupBox1.Appearance = Appearance11
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Me.UltraGroupBox1.Controls.Add(Me.btnClose)
        Me.UltraGroupBox1.Controls.Add(Me.btnSave)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 155)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(360, 36)
        Me.UltraGroupBox1.TabIndex = 9
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnClose
        '
        Appearance8.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance8.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.Image = My.Resources.Resources.thoatct
        Me.btnClose.Appearance = Appearance8
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BackColor = System.Drawing.Color.Yellow
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnClose.HotTrackAppearance = Appearance4
        Me.btnClose.Location = New System.Drawing.Point(259, 6)
        Me.btnClose.Name = "btnClose"
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.btnClose.PressedAppearance = Appearance3
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Thoát(ESC)"
        Me.ToolTip1.SetToolTip(Me.btnClose, "ESC")
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSave
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = My.Resources.Resources.Luu
        Me.btnSave.Appearance = Appearance1
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColor = System.Drawing.Color.Yellow
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSave.HotTrackAppearance = Appearance2
        Me.btnSave.Location = New System.Drawing.Point(173, 6)
        Me.btnSave.Name = "btnSave"
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.btnSave.PressedAppearance = Appearance5
        Me.btnSave.Size = New System.Drawing.Size(79, 25)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Lưu(F2)"
        Me.ToolTip1.SetToolTip(Me.btnSave, "F2")
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSquare
        Me.UltraGroupBox2.Controls.Add(Me.dtfromS1)
        Me.UltraGroupBox2.Controls.Add(Me.dtfromS2)
        Me.UltraGroupBox2.Controls.Add(Me.dtfromS3)
        Me.UltraGroupBox2.Controls.Add(Me.txtID3)
        Me.UltraGroupBox2.Controls.Add(Me.chCa1)
        Me.UltraGroupBox2.Controls.Add(Me.txtID2)
        Me.UltraGroupBox2.Controls.Add(Me.chCa2)
        Me.UltraGroupBox2.Controls.Add(Me.txtID1)
        Me.UltraGroupBox2.Controls.Add(Me.chCa3)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.Label2)
        Me.UltraGroupBox2.Controls.Add(Me.dtToS3)
        Me.UltraGroupBox2.Controls.Add(Me.Label3)
        Me.UltraGroupBox2.Controls.Add(Me.dtToS2)
        Me.UltraGroupBox2.Controls.Add(Me.dtToS1)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(4, 50)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(352, 102)
        Me.UltraGroupBox2.TabIndex = 10
        '
        'frmShift
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(360, 191)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShift"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.Net"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtfromS1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chCa1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtToS1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtfromS2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chCa2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtToS2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtfromS3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chCa3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtToS3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtID1 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3 As System.Windows.Forms.TextBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
