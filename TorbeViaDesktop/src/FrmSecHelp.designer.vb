<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSecHelp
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
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ChUpdate = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chValid = New System.Windows.Forms.CheckBox
        Me.cmbLevel = New System.Windows.Forms.ComboBox
        Me.btnEditScreen = New Infragistics.Win.Misc.UltraButton
        Me.btnDelete = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.bntSave = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.txtName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = My.Resources.Resources.help2
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(657, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Chức năng trợ giúp hệ thống"
        '
        'UltraGroupBox1
        '
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox1.Appearance = Appearance2
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularEtched
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox5)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 23)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(657, 145)
        Me.UltraGroupBox1.TabIndex = 3
        '
        'UltraGroupBox5
        '
        Appearance10.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance10
        Me.UltraGroupBox5.Controls.Add(Me.ChUpdate)
        Me.UltraGroupBox5.Controls.Add(Me.Label3)
        Me.UltraGroupBox5.Controls.Add(Me.txtNote)
        Me.UltraGroupBox5.Controls.Add(Me.txtName)
        Me.UltraGroupBox5.Controls.Add(Me.txtID)
        Me.UltraGroupBox5.Controls.Add(Me.Label4)
        Me.UltraGroupBox5.Controls.Add(Me.Label1)
        Me.UltraGroupBox5.Controls.Add(Me.Label2)
        Me.UltraGroupBox5.Controls.Add(Me.chValid)
        Me.UltraGroupBox5.Controls.Add(Me.cmbLevel)
        Me.UltraGroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox5.Location = New System.Drawing.Point(5, 6)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(645, 132)
        Me.UltraGroupBox5.TabIndex = 20
        Me.UltraGroupBox5.Text = "Chi tiết"
        '
        'ChUpdate
        '
        Me.ChUpdate.AutoSize = True
        Me.ChUpdate.BackColor = System.Drawing.Color.Transparent
        Me.ChUpdate.Location = New System.Drawing.Point(220, 28)
        Me.ChUpdate.Name = "ChUpdate"
        Me.ChUpdate.Size = New System.Drawing.Size(15, 14)
        Me.ChUpdate.TabIndex = 21
        Me.ChUpdate.UseVisualStyleBackColor = False
        Me.ChUpdate.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "ID (*)"
        '
        'txtNote
        '
        Me.txtNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.Location = New System.Drawing.Point(112, 75)
        Me.txtNote.MaxLength = 255
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(520, 22)
        Me.txtNote.TabIndex = 2
        '
        'txtID
        '
        Appearance57.ForeColor = System.Drawing.Color.Blue
        Appearance57.TextHAlignAsString = "Center"
        Me.txtID.Appearance = Appearance57
        Me.txtID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.Location = New System.Drawing.Point(112, 24)
        Me.txtID.MaxLength = 15
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(97, 25)
        Me.txtID.TabIndex = 0
        Me.txtID.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Nội dung trợ giúp"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Thuộc nhóm (*)"
        '
        'chValid
        '
        Me.chValid.AutoSize = True
        Me.chValid.BackColor = System.Drawing.Color.Transparent
        Me.chValid.Checked = True
        Me.chValid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chValid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValid.Location = New System.Drawing.Point(241, 27)
        Me.chValid.Name = "chValid"
        Me.chValid.Size = New System.Drawing.Size(64, 17)
        Me.chValid.TabIndex = 1
        Me.chValid.Text = "Hiệu lực"
        Me.chValid.UseVisualStyleBackColor = False
        '
        'cmbLevel
        '
        Me.cmbLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLevel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLevel.FormattingEnabled = True
        Me.cmbLevel.Location = New System.Drawing.Point(112, 100)
        Me.cmbLevel.Name = "cmbLevel"
        Me.cmbLevel.Size = New System.Drawing.Size(520, 21)
        Me.cmbLevel.TabIndex = 3
        '
        'btnEditScreen
        '
        Me.btnEditScreen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance114.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance114.BackColor2 = System.Drawing.Color.White
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance114.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance114.FontData.BoldAsString = "True"
        Appearance114.ForeColor = System.Drawing.Color.Black
        Appearance114.Image = My.Resources.Resources.table_sql_check
        Me.btnEditScreen.Appearance = Appearance114
        Me.btnEditScreen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.btnEditScreen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance115.BackColor = System.Drawing.Color.Yellow
        Appearance115.BackColor2 = System.Drawing.Color.White
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnEditScreen.HotTrackAppearance = Appearance115
        Me.btnEditScreen.Location = New System.Drawing.Point(413, 5)
        Me.btnEditScreen.Name = "btnEditScreen"
        Appearance116.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance116.BackColor2 = System.Drawing.Color.White
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.btnEditScreen.PressedAppearance = Appearance116
        Me.btnEditScreen.Size = New System.Drawing.Size(136, 26)
        Me.btnEditScreen.TabIndex = 2
        Me.btnEditScreen.Text = "Chỉnh lưới"
        Me.btnEditScreen.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEditScreen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance117.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance117.BackColor2 = System.Drawing.Color.White
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance117.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance117.FontData.BoldAsString = "True"
        Appearance117.ForeColor = System.Drawing.Color.Black
        Appearance117.Image = My.Resources.Resources.delete1
        Me.btnDelete.Appearance = Appearance117
        Me.btnDelete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance118.BackColor = System.Drawing.Color.Yellow
        Appearance118.BackColor2 = System.Drawing.Color.White
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnDelete.HotTrackAppearance = Appearance118
        Me.btnDelete.Location = New System.Drawing.Point(318, 5)
        Me.btnDelete.Name = "btnDelete"
        Appearance119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance119.BackColor2 = System.Drawing.Color.White
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.btnDelete.PressedAppearance = Appearance119
        Me.btnDelete.Size = New System.Drawing.Size(89, 26)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Xóa(Del)"
        Me.btnDelete.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDelete.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance120.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance120.BackColor2 = System.Drawing.Color.White
        Appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance120.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance120.FontData.BoldAsString = "True"
        Appearance120.ForeColor = System.Drawing.Color.Black
        Appearance120.Image = My.Resources.Resources.exit1
        Me.btnExit.Appearance = Appearance120
        Me.btnExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance121.BackColor = System.Drawing.Color.Yellow
        Appearance121.BackColor2 = System.Drawing.Color.White
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnExit.HotTrackAppearance = Appearance121
        Me.btnExit.Location = New System.Drawing.Point(555, 5)
        Me.btnExit.Name = "btnExit"
        Appearance122.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance122.BackColor2 = System.Drawing.Color.White
        Appearance122.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.btnExit.PressedAppearance = Appearance122
        Me.btnExit.Size = New System.Drawing.Size(95, 26)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Thoát(ESC)"
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntSave
        '
        Me.bntSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.Image = My.Resources.Resources.disk_blue
        Me.bntSave.Appearance = Appearance13
        Me.bntSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.bntSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance123.BackColor = System.Drawing.Color.Yellow
        Appearance123.BackColor2 = System.Drawing.Color.White
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntSave.HotTrackAppearance = Appearance123
        Me.bntSave.Location = New System.Drawing.Point(232, 5)
        Me.bntSave.Name = "bntSave"
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.bntSave.PressedAppearance = Appearance4
        Me.bntSave.Size = New System.Drawing.Size(80, 26)
        Me.bntSave.TabIndex = 0
        Me.bntSave.Text = "Lưu(F2)"
        Me.bntSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.EtchedSolid
        Me.UltraGroupBox2.Controls.Add(Me.btnEditScreen)
        Me.UltraGroupBox2.Controls.Add(Me.btnExit)
        Me.UltraGroupBox2.Controls.Add(Me.btnDelete)
        Me.UltraGroupBox2.Controls.Add(Me.bntSave)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 430)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(657, 36)
        Me.UltraGroupBox2.TabIndex = 14
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Grid
        '
        Appearance124.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance124
        Band1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Band1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance125.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Band1.Override.RowAppearance = Appearance125
        Me.Grid.DisplayLayout.BandsSerializer.Add(Band1)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance126.BackColor = System.Drawing.Color.RoyalBlue
        Appearance126.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance126.FontData.BoldAsString = "True"
        Appearance126.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance126
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance127.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance127
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowExtreme
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance128.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance128
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance129.BackColor = System.Drawing.Color.AliceBlue
        Appearance129.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance129.FontData.BoldAsString = "True"
        Appearance129.TextHAlignAsString = "Left"
        Appearance129.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance129
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance3.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance3
        Appearance130.BackColor = System.Drawing.Color.AliceBlue
        Appearance130.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance130
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance5
        Me.Grid.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 168)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(657, 262)
        Me.Grid.TabIndex = 15
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(112, 51)
        Me.txtName.MaxLength = 255
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(520, 22)
        Me.txtName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Tên chức năng (*)"
        '
        'FrmSecHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(657, 466)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmSecHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnEditScreen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbLevel As System.Windows.Forms.ComboBox
    Friend WithEvents chValid As System.Windows.Forms.CheckBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
