<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewCheckStore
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
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ultraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ultraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSaveClose = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.btnClose = New Infragistics.Win.Misc.UltraButton
        Me.dtDayMonth = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LinkLBKhoHang = New System.Windows.Forms.LinkLabel
        Me.btnUpdateTime = New Infragistics.Win.Misc.UltraButton
        Me.cmbStore = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnUpdate = New Infragistics.Win.Misc.UltraButton
        Me.btnImport = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.chAll = New System.Windows.Forms.CheckBox
        Me.LinkNhomHang = New System.Windows.Forms.LinkLabel
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_import_Grid = New System.Windows.Forms.ToolStripMenuItem
        Me.T_import_Mac = New System.Windows.Forms.ToolStripMenuItem
        Me.T_import_txt = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Copy = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetSốLượngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctImport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_StandImprot = New System.Windows.Forms.ToolStripMenuItem
        Me.T_MachineExImport = New System.Windows.Forms.ToolStripMenuItem
        Me.T_MachineTxtImport = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ImportToScan = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        Me.ctImport.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.SizeInPoints = 14.0!
        Appearance20.Image = My.Resources.Resources.Kiem_Kho
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance20
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(867, 46)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "KIỂM KHO THỰC TẾ"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.UltraGroupBox1.Controls.Add(Me.Panel2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 587)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(867, 36)
        Me.UltraGroupBox1.TabIndex = 3
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSaveClose)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(515, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(351, 35)
        Me.Panel2.TabIndex = 0
        '
        'btnSaveClose
        '
        Appearance9.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance9.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.Image = My.Resources.Resources.disk_yellow
        Me.btnSaveClose.Appearance = Appearance9
        Me.btnSaveClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnSaveClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance25.BackColor = System.Drawing.Color.Yellow
        Appearance25.BackColor2 = System.Drawing.Color.White
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnSaveClose.HotTrackAppearance = Appearance25
        Me.btnSaveClose.Location = New System.Drawing.Point(21, 5)
        Me.btnSaveClose.Name = "btnSaveClose"
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSaveClose.PressedAppearance = Appearance60
        Me.btnSaveClose.Size = New System.Drawing.Size(140, 25)
        Me.btnSaveClose.TabIndex = 2
        Me.btnSaveClose.Text = "Lưu và Thoát (F4)"
        Me.ToolTip1.SetToolTip(Me.btnSaveClose, "Lưu và thoát")
        Me.btnSaveClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSaveClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSave
        '
        Appearance63.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance63.BackColor2 = System.Drawing.Color.White
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance63.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance63.FontData.BoldAsString = "True"
        Appearance63.ForeColor = System.Drawing.Color.Black
        Appearance63.Image = My.Resources.Resources.disk_blue
        Me.btnSave.Appearance = Appearance63
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance73.BackColor = System.Drawing.Color.Yellow
        Appearance73.BackColor2 = System.Drawing.Color.White
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnSave.HotTrackAppearance = Appearance73
        Me.btnSave.Location = New System.Drawing.Point(165, 5)
        Me.btnSave.Name = "btnSave"
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance74.BackColor2 = System.Drawing.Color.White
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSave.PressedAppearance = Appearance74
        Me.btnSave.Size = New System.Drawing.Size(76, 25)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Lưu(F2)"
        Me.ToolTip1.SetToolTip(Me.btnSave, "F2")
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnClose
        '
        Appearance79.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance79.BackColor2 = System.Drawing.Color.White
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance79.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance79.FontData.BoldAsString = "True"
        Appearance79.ForeColor = System.Drawing.Color.Black
        Appearance79.Image = My.Resources.Resources.cancl_32
        Me.btnClose.Appearance = Appearance79
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance46.BackColor = System.Drawing.Color.Yellow
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnClose.HotTrackAppearance = Appearance46
        Me.btnClose.Location = New System.Drawing.Point(245, 5)
        Me.btnClose.Name = "btnClose"
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.White
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnClose.PressedAppearance = Appearance43
        Me.btnClose.Size = New System.Drawing.Size(99, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Thoát(ESC)"
        Me.ToolTip1.SetToolTip(Me.btnClose, "Esc")
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dtDayMonth
        '
        Me.dtDayMonth.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtDayMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDayMonth.Location = New System.Drawing.Point(401, 20)
        Me.dtDayMonth.Name = "dtDayMonth"
        Me.dtDayMonth.Size = New System.Drawing.Size(152, 21)
        Me.dtDayMonth.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(321, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Thời gian (*)"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(596, 86)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(100, 21)
        Me.txtID.TabIndex = 6
        Me.txtID.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Ghi chú"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(91, 51)
        Me.txtNote.MaxLength = 1024
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(469, 56)
        Me.txtNote.TabIndex = 5
        '
        'cboGroup
        '
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance28
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance48
        Appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance50
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance51.BackColor2 = System.Drawing.SystemColors.Control
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance51
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance52
        Appearance55.BackColor = System.Drawing.SystemColors.Highlight
        Appearance55.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance55
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance56
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance57
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance58.BackColor = System.Drawing.SystemColors.Control
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance58
        Appearance59.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance59
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance10
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Location = New System.Drawing.Point(90, 6)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(217, 23)
        Me.cboGroup.TabIndex = 1
        '
        'Grid
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance12
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance3
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance99.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance99
        Appearance33.BackColor = System.Drawing.Color.RoyalBlue
        Appearance33.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance64
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Custom
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.EndsWith
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance71
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance72.BackColor = System.Drawing.Color.AliceBlue
        Appearance72.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.TextHAlignAsString = "Left"
        Appearance72.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance72
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance75.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance75
        Appearance77.BackColor = System.Drawing.Color.AliceBlue
        Appearance77.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance77
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance78.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance78.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance78
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(1, 54)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(865, 372)
        Me.Grid.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách hàng tồn kho")
        '
        'GridUnit
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance31
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.Location = New System.Drawing.Point(46, 108)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(241, 64)
        Me.GridUnit.TabIndex = 1
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangleSoftEtched
        Appearance65.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance65
        Me.UltraGroupBox2.Controls.Add(Me.LinkLBKhoHang)
        Me.UltraGroupBox2.Controls.Add(Me.btnUpdateTime)
        Me.UltraGroupBox2.Controls.Add(Me.Label3)
        Me.UltraGroupBox2.Controls.Add(Me.cmbStore)
        Me.UltraGroupBox2.Controls.Add(Me.dtDayMonth)
        Me.UltraGroupBox2.Controls.Add(Me.btnUpdate)
        Me.UltraGroupBox2.Controls.Add(Me.txtID)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.txtNote)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Appearance97.FontData.BoldAsString = "True"
        Me.UltraGroupBox2.HeaderAppearance = Appearance97
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 46)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(867, 114)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Thông tin kỳ kiểm "
        '
        'LinkLBKhoHang
        '
        Me.LinkLBKhoHang.AutoSize = True
        Me.LinkLBKhoHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkLBKhoHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLBKhoHang.Location = New System.Drawing.Point(12, 24)
        Me.LinkLBKhoHang.Name = "LinkLBKhoHang"
        Me.LinkLBKhoHang.Size = New System.Drawing.Size(52, 13)
        Me.LinkLBKhoHang.TabIndex = 0
        Me.LinkLBKhoHang.TabStop = True
        Me.LinkLBKhoHang.Text = "Kho hàng"
        '
        'btnUpdateTime
        '
        Appearance106.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance106.BackColor2 = System.Drawing.Color.White
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance106.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance106.FontData.BoldAsString = "True"
        Appearance106.ForeColor = System.Drawing.Color.Black
        Appearance106.Image = My.Resources.Resources.refresh
        Appearance106.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnUpdateTime.Appearance = Appearance106
        Me.btnUpdateTime.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnUpdateTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance107.BackColor = System.Drawing.Color.Yellow
        Appearance107.BackColor2 = System.Drawing.Color.White
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnUpdateTime.HotTrackAppearance = Appearance107
        Me.btnUpdateTime.Location = New System.Drawing.Point(651, 43)
        Me.btnUpdateTime.Name = "btnUpdateTime"
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.White
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnUpdateTime.PressedAppearance = Appearance67
        Me.btnUpdateTime.Size = New System.Drawing.Size(178, 25)
        Me.btnUpdateTime.TabIndex = 3
        Me.btnUpdateTime.Text = "Cập nhật HT lúc kiểm kho"
        Me.ToolTip1.SetToolTip(Me.btnUpdateTime, "Cập nhật hàng tồn lúc kiểm kho")
        Me.btnUpdateTime.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnUpdateTime.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmbStore
        '
        Me.cmbStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStore.DisplayLayout.Appearance = Appearance82
        Me.cmbStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbStore.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance83.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.GroupByBox.Appearance = Appearance83
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.cmbStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.cmbStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStore.DisplayLayout.Override.ActiveCellAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.SystemColors.Highlight
        Appearance36.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStore.DisplayLayout.Override.ActiveRowAppearance = Appearance36
        Me.cmbStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.CardAreaAppearance = Appearance84
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Appearance89.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStore.DisplayLayout.Override.CellAppearance = Appearance89
        Me.cmbStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbStore.DisplayLayout.Override.CellPadding = 0
        Appearance90.BackColor = System.Drawing.SystemColors.Control
        Appearance90.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance90.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance90.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.GroupByRowAppearance = Appearance90
        Appearance92.TextHAlignAsString = "Left"
        Me.cmbStore.DisplayLayout.Override.HeaderAppearance = Appearance92
        Me.cmbStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.BorderColor = System.Drawing.Color.Silver
        Me.cmbStore.DisplayLayout.Override.RowAppearance = Appearance95
        Me.cmbStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.cmbStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStore.Location = New System.Drawing.Point(91, 22)
        Me.cmbStore.Name = "cmbStore"
        Me.cmbStore.Size = New System.Drawing.Size(217, 23)
        Me.cmbStore.TabIndex = 1
        '
        'btnUpdate
        '
        Appearance38.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance38.BackColor2 = System.Drawing.Color.White
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance38.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.Black
        Appearance38.Image = My.Resources.Resources.check
        Appearance38.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnUpdate.Appearance = Appearance38
        Me.btnUpdate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance39.BackColor = System.Drawing.Color.Yellow
        Appearance39.BackColor2 = System.Drawing.Color.White
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnUpdate.HotTrackAppearance = Appearance39
        Me.btnUpdate.Location = New System.Drawing.Point(651, 12)
        Me.btnUpdate.Name = "btnUpdate"
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.White
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnUpdate.PressedAppearance = Appearance41
        Me.btnUpdate.Size = New System.Drawing.Size(178, 25)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Cập nhật hàng tồn"
        Me.ToolTip1.SetToolTip(Me.btnUpdate, "Cập nhật hàng tồn")
        Me.btnUpdate.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnUpdate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnUpdate.Visible = False
        '
        'btnImport
        '
        Appearance44.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance44.BackColor2 = System.Drawing.Color.White
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance44.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.Black
        Appearance44.Image = My.Resources.Resources.import2
        Me.btnImport.Appearance = Appearance44
        Me.btnImport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance49.BackColor = System.Drawing.Color.Yellow
        Appearance49.BackColor2 = System.Drawing.Color.White
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnImport.HotTrackAppearance = Appearance49
        Me.btnImport.Location = New System.Drawing.Point(679, 5)
        Me.btnImport.Name = "btnImport"
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnImport.PressedAppearance = Appearance47
        Me.btnImport.Size = New System.Drawing.Size(104, 25)
        Me.btnImport.TabIndex = 4
        Me.btnImport.Text = "Nhập từ . . ."
        Me.btnImport.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnImport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangleSoftEtched
        Appearance76.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance76
        Me.UltraGroupBox3.Controls.Add(Me.Grid)
        Me.UltraGroupBox3.Controls.Add(Me.Panel1)
        Me.UltraGroupBox3.Controls.Add(Me.GridUnit)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance14.FontData.BoldAsString = "True"
        Me.UltraGroupBox3.HeaderAppearance = Appearance14
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 160)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(867, 427)
        Me.UltraGroupBox3.TabIndex = 2
        Me.UltraGroupBox3.Text = "Thông tin hàng kiểm"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnImport)
        Me.Panel1.Controls.Add(Me.chAll)
        Me.Panel1.Controls.Add(Me.LinkNhomHang)
        Me.Panel1.Controls.Add(Me.cboGroup)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(865, 37)
        Me.Panel1.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(574, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Bỏ chọn"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(476, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Chọn"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chAll
        '
        Me.chAll.AutoSize = True
        Me.chAll.Location = New System.Drawing.Point(313, 9)
        Me.chAll.Name = "chAll"
        Me.chAll.Size = New System.Drawing.Size(148, 17)
        Me.chAll.TabIndex = 5
        Me.chAll.Text = "Mặt hàng có chọn/ Tất cả"
        Me.chAll.UseVisualStyleBackColor = True
        '
        'LinkNhomHang
        '
        Me.LinkNhomHang.AutoSize = True
        Me.LinkNhomHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkNhomHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkNhomHang.Location = New System.Drawing.Point(11, 10)
        Me.LinkNhomHang.Name = "LinkNhomHang"
        Me.LinkNhomHang.Size = New System.Drawing.Size(61, 13)
        Me.LinkNhomHang.TabIndex = 0
        Me.LinkNhomHang.TabStop = True
        Me.LinkNhomHang.Text = "Nhóm hàng"
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Import, Me.T_Export, Me.T_Search, Me.T_Copy, Me.ResetSốLượngToolStripMenuItem})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(176, 114)
        '
        'T_Import
        '
        Me.T_Import.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_import_Grid, Me.T_import_Mac, Me.T_import_txt})
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = My.Resources.Resources.import3
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = ""
        Me.T_Import.Size = New System.Drawing.Size(175, 22)
        Me.T_Import.Text = "Nhập từ Excel"
        '
        'T_import_Grid
        '
        Me.T_import_Grid.ForeColor = System.Drawing.Color.Navy
        Me.T_import_Grid.Name = "T_import_Grid"
        Me.T_import_Grid.Size = New System.Drawing.Size(245, 22)
        Me.T_import_Grid.Text = "Nhập từ file Excel"
        '
        'T_import_Mac
        '
        Me.T_import_Mac.ForeColor = System.Drawing.Color.Navy
        Me.T_import_Mac.Name = "T_import_Mac"
        Me.T_import_Mac.Size = New System.Drawing.Size(245, 22)
        Me.T_import_Mac.Text = "Nhập từ file Excel của máy kiểm kho"
        '
        'T_import_txt
        '
        Me.T_import_txt.ForeColor = System.Drawing.Color.Navy
        Me.T_import_txt.Name = "T_import_txt"
        Me.T_import_txt.Size = New System.Drawing.Size(245, 22)
        Me.T_import_txt.Text = "Nhập từ file Text của máy kiểm kho"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(175, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(175, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Copy
        '
        Me.T_Copy.ForeColor = System.Drawing.Color.Navy
        Me.T_Copy.Name = "T_Copy"
        Me.T_Copy.Size = New System.Drawing.Size(175, 22)
        Me.T_Copy.Text = "Sao chép số lượng"
        '
        'ResetSốLượngToolStripMenuItem
        '
        Me.ResetSốLượngToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ResetSốLượngToolStripMenuItem.Name = "ResetSốLượngToolStripMenuItem"
        Me.ResetSốLượngToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ResetSốLượngToolStripMenuItem.Text = "Reset số lượng"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ctImport
        '
        Me.ctImport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_StandImprot, Me.T_MachineExImport, Me.T_MachineTxtImport, Me.T_ImportToScan})
        Me.ctImport.Name = "ctImport"
        Me.ctImport.Size = New System.Drawing.Size(267, 92)
        '
        'T_StandImprot
        '
        Me.T_StandImprot.ForeColor = System.Drawing.Color.Navy
        Me.T_StandImprot.Image = My.Resources.Resources.Excel2002
        Me.T_StandImprot.Name = "T_StandImprot"
        Me.T_StandImprot.Size = New System.Drawing.Size(266, 22)
        Me.T_StandImprot.Text = "Nhập từ file Excel"
        '
        'T_MachineExImport
        '
        Me.T_MachineExImport.ForeColor = System.Drawing.Color.Navy
        Me.T_MachineExImport.Name = "T_MachineExImport"
        Me.T_MachineExImport.Size = New System.Drawing.Size(266, 22)
        Me.T_MachineExImport.Text = "Nhập từ file Excel của máy kiểm kho"
        '
        'T_MachineTxtImport
        '
        Me.T_MachineTxtImport.ForeColor = System.Drawing.Color.Navy
        Me.T_MachineTxtImport.Image = My.Resources.Resources.document
        Me.T_MachineTxtImport.Name = "T_MachineTxtImport"
        Me.T_MachineTxtImport.Size = New System.Drawing.Size(266, 22)
        Me.T_MachineTxtImport.Text = "Nhập từ file Text của máy kiểm kho"
        '
        'T_ImportToScan
        '
        Me.T_ImportToScan.ForeColor = System.Drawing.Color.Navy
        Me.T_ImportToScan.Image = My.Resources.Resources.note
        Me.T_ImportToScan.Name = "T_ImportToScan"
        Me.T_ImportToScan.Size = New System.Drawing.Size(266, 22)
        Me.T_ImportToScan.Text = "Nhập từ quét kiểm kho"
        '
        'FrmNewCheckStore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(867, 623)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewCheckStore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ctMenu.ResumeLayout(False)
        Me.ctImport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents dtDayMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSaveClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkNhomHang As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLBKhoHang As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnUpdate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnImport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents T_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ResetSốLượngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctImport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_StandImprot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_MachineExImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_MachineTxtImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_import_Grid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_import_Mac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_import_txt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnUpdateTime As Infragistics.Win.Misc.UltraButton
    Friend WithEvents T_ImportToScan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chAll As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
