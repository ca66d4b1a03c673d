<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectMoney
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
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btn1000 = New Infragistics.Win.Misc.UltraButton
        Me.txtCash = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btn2000 = New Infragistics.Win.Misc.UltraButton
        Me.btn5000 = New Infragistics.Win.Misc.UltraButton
        Me.btn10000 = New Infragistics.Win.Misc.UltraButton
        Me.btn20000 = New Infragistics.Win.Misc.UltraButton
        Me.btn50000 = New Infragistics.Win.Misc.UltraButton
        Me.btn100000 = New Infragistics.Win.Misc.UltraButton
        Me.btn200000 = New Infragistics.Win.Misc.UltraButton
        Me.btn500000 = New Infragistics.Win.Misc.UltraButton
        Me.btn500 = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnOK = New Infragistics.Win.Misc.UltraButton
        CType(Me.txtCash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn1000
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance18.BorderColor2 = System.Drawing.Color.Transparent
        Appearance18.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.SizeInPoints = 10.0!
        Me.btn1000.Appearance = Appearance18
        Me.btn1000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn1000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn1000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn1000.HotTrackAppearance = Appearance19
        Me.btn1000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn1000.Location = New System.Drawing.Point(104, 52)
        Me.btn1000.Name = "btn1000"
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn1000.PressedAppearance = Appearance20
        Me.btn1000.Size = New System.Drawing.Size(86, 28)
        Me.btn1000.TabIndex = 1
        Me.btn1000.Text = "1,000"
        Me.btn1000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn1000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtCash
        '
        Appearance21.FontData.BoldAsString = "False"
        Appearance21.FontData.SizeInPoints = 15.0!
        Appearance21.TextHAlignAsString = "Right"
        Me.txtCash.Appearance = Appearance21
        Me.txtCash.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Flat
        Me.txtCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCash.Location = New System.Drawing.Point(12, 12)
        Me.txtCash.MaxLength = 20
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(270, 34)
        Me.txtCash.TabIndex = 12
        Me.txtCash.Text = "0"
        '
        'btn2000
        '
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance35.BorderColor2 = System.Drawing.Color.Transparent
        Appearance35.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.SizeInPoints = 10.0!
        Me.btn2000.Appearance = Appearance35
        Me.btn2000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn2000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn2000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn2000.HotTrackAppearance = Appearance36
        Me.btn2000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn2000.Location = New System.Drawing.Point(196, 52)
        Me.btn2000.Name = "btn2000"
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance27.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn2000.PressedAppearance = Appearance27
        Me.btn2000.Size = New System.Drawing.Size(86, 28)
        Me.btn2000.TabIndex = 2
        Me.btn2000.Text = "2,000"
        Me.btn2000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn2000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn5000
        '
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance26.BorderColor2 = System.Drawing.Color.Transparent
        Appearance26.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.SizeInPoints = 10.0!
        Me.btn5000.Appearance = Appearance26
        Me.btn5000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn5000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn5000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn5000.HotTrackAppearance = Appearance28
        Me.btn5000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn5000.Location = New System.Drawing.Point(12, 86)
        Me.btn5000.Name = "btn5000"
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn5000.PressedAppearance = Appearance29
        Me.btn5000.Size = New System.Drawing.Size(86, 28)
        Me.btn5000.TabIndex = 3
        Me.btn5000.Text = "5,000"
        Me.btn5000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn5000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn10000
        '
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance40.BorderColor2 = System.Drawing.Color.Transparent
        Appearance40.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.FontData.SizeInPoints = 10.0!
        Me.btn10000.Appearance = Appearance40
        Me.btn10000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn10000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn10000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn10000.HotTrackAppearance = Appearance41
        Me.btn10000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn10000.Location = New System.Drawing.Point(104, 86)
        Me.btn10000.Name = "btn10000"
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn10000.PressedAppearance = Appearance42
        Me.btn10000.Size = New System.Drawing.Size(86, 28)
        Me.btn10000.TabIndex = 4
        Me.btn10000.Text = "10,000"
        Me.btn10000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn10000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn20000
        '
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance33.BorderColor2 = System.Drawing.Color.Transparent
        Appearance33.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.SizeInPoints = 10.0!
        Me.btn20000.Appearance = Appearance33
        Me.btn20000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn20000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn20000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn20000.HotTrackAppearance = Appearance34
        Me.btn20000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn20000.Location = New System.Drawing.Point(196, 86)
        Me.btn20000.Name = "btn20000"
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn20000.PressedAppearance = Appearance43
        Me.btn20000.Size = New System.Drawing.Size(86, 28)
        Me.btn20000.TabIndex = 5
        Me.btn20000.Text = "20,000"
        Me.btn20000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn20000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn50000
        '
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance61.BorderColor2 = System.Drawing.Color.Transparent
        Appearance61.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.SizeInPoints = 10.0!
        Me.btn50000.Appearance = Appearance61
        Me.btn50000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn50000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn50000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance62.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn50000.HotTrackAppearance = Appearance62
        Me.btn50000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn50000.Location = New System.Drawing.Point(12, 120)
        Me.btn50000.Name = "btn50000"
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn50000.PressedAppearance = Appearance63
        Me.btn50000.Size = New System.Drawing.Size(86, 28)
        Me.btn50000.TabIndex = 6
        Me.btn50000.Text = "50,000"
        Me.btn50000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn50000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn100000
        '
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance22.BorderColor2 = System.Drawing.Color.Transparent
        Appearance22.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.SizeInPoints = 10.0!
        Me.btn100000.Appearance = Appearance22
        Me.btn100000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn100000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn100000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn100000.HotTrackAppearance = Appearance47
        Me.btn100000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn100000.Location = New System.Drawing.Point(104, 120)
        Me.btn100000.Name = "btn100000"
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn100000.PressedAppearance = Appearance48
        Me.btn100000.Size = New System.Drawing.Size(86, 28)
        Me.btn100000.TabIndex = 7
        Me.btn100000.Text = "100,000"
        Me.btn100000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn100000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn200000
        '
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance49.BorderColor2 = System.Drawing.Color.Transparent
        Appearance49.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.FontData.SizeInPoints = 10.0!
        Me.btn200000.Appearance = Appearance49
        Me.btn200000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn200000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn200000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance54.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn200000.HotTrackAppearance = Appearance54
        Me.btn200000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn200000.Location = New System.Drawing.Point(196, 120)
        Me.btn200000.Name = "btn200000"
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn200000.PressedAppearance = Appearance55
        Me.btn200000.Size = New System.Drawing.Size(86, 28)
        Me.btn200000.TabIndex = 8
        Me.btn200000.Text = "200,000"
        Me.btn200000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn200000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn500000
        '
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance68.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance68.BorderColor2 = System.Drawing.Color.Transparent
        Appearance68.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance68.FontData.BoldAsString = "True"
        Appearance68.FontData.SizeInPoints = 10.0!
        Me.btn500000.Appearance = Appearance68
        Me.btn500000.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn500000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn500000.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance69.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance69.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn500000.HotTrackAppearance = Appearance69
        Me.btn500000.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn500000.Location = New System.Drawing.Point(12, 154)
        Me.btn500000.Name = "btn500000"
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance70.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn500000.PressedAppearance = Appearance70
        Me.btn500000.Size = New System.Drawing.Size(86, 28)
        Me.btn500000.TabIndex = 9
        Me.btn500000.Text = "500,000"
        Me.btn500000.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn500000.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn500
        '
        Appearance75.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance75.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(108, Byte), Integer))
        Appearance75.BorderColor2 = System.Drawing.Color.Transparent
        Appearance75.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.FontData.SizeInPoints = 10.0!
        Me.btn500.Appearance = Appearance75
        Me.btn500.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btn500.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn500.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance76.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btn500.HotTrackAppearance = Appearance76
        Me.btn500.ImageSize = New System.Drawing.Size(20, 20)
        Me.btn500.Location = New System.Drawing.Point(12, 52)
        Me.btn500.Name = "btn500"
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(203, Byte), Integer))
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn500.PressedAppearance = Appearance77
        Me.btn500.Size = New System.Drawing.Size(86, 28)
        Me.btn500.TabIndex = 0
        Me.btn500.Text = "500"
        Me.btn500.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btn500.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnExit
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(74, Byte), Integer))
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.btnExit.Appearance = Appearance3
        Me.btnExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btnExit.HotTrackAppearance = Appearance4
        Me.btnExit.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnExit.Location = New System.Drawing.Point(104, 154)
        Me.btnExit.Name = "btnExit"
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btnExit.PressedAppearance = Appearance5
        Me.btnExit.Size = New System.Drawing.Size(48, 28)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "C"
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOK
        '
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BorderColor2 = System.Drawing.Color.Transparent
        Appearance12.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.SizeInPoints = 10.0!
        Appearance12.Image = Global.TorbeVia.Desktop.My.Resources.Resources.check
        Me.btnOK.Appearance = Appearance12
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(171, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(171, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Me.btnOK.HotTrackAppearance = Appearance6
        Me.btnOK.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnOK.Location = New System.Drawing.Point(158, 154)
        Me.btnOK.Name = "btnOK"
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(171, Byte), Integer))
        Appearance50.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(171, Byte), Integer))
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btnOK.PressedAppearance = Appearance50
        Me.btnOK.Size = New System.Drawing.Size(124, 28)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "Hoàn thành"
        Me.btnOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmSelectMoney
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 194)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.txtCash)
        Me.Controls.Add(Me.btn500)
        Me.Controls.Add(Me.btn500000)
        Me.Controls.Add(Me.btn200000)
        Me.Controls.Add(Me.btn10000)
        Me.Controls.Add(Me.btn100000)
        Me.Controls.Add(Me.btn5000)
        Me.Controls.Add(Me.btn50000)
        Me.Controls.Add(Me.btn2000)
        Me.Controls.Add(Me.btn20000)
        Me.Controls.Add(Me.btn1000)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectMoney"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSelectMoney"
        CType(Me.txtCash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn1000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtCash As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btn2000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn5000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn10000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn20000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn50000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn100000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn200000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn500000 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn500 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton

End Class
