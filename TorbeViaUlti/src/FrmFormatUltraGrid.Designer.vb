Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFormatUltraGrid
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFormatUltraGrid))
        Appearance6 = New Infragistics.Win.Appearance
        Appearance7 = New Infragistics.Win.Appearance
        Appearance8 = New Infragistics.Win.Appearance
        Appearance9 = New Infragistics.Win.Appearance
        Appearance14 = New Infragistics.Win.Appearance
        Appearance15 = New Infragistics.Win.Appearance
        Appearance13 = New Infragistics.Win.Appearance
        Appearance18 = New Infragistics.Win.Appearance
        Appearance17 = New Infragistics.Win.Appearance
        Appearance19 = New Infragistics.Win.Appearance
        Appearance20 = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cboTypeSort = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboColSort = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbBand = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chGroupbyBox = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbAutoFitStyle = New System.Windows.Forms.ComboBox
        Me.lbh = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbRowSizing = New System.Windows.Forms.ComboBox
        Me.lbr = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.SizeInPoints = 14.0!
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(656, 46)
        Me.UltraLabel1.TabIndex = 25
        Me.UltraLabel1.Text = "ĐỊNH DẠNG DỮ LIỆU"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.cboTypeSort)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cboColSort)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmbBand)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.chGroupbyBox)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CmbAutoFitStyle)
        Me.GroupBox1.Controls.Add(Me.lbh)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CmbRowSizing)
        Me.GroupBox1.Controls.Add(Me.lbr)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.txtFind)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(656, 135)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(570, 62)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 27)
        Me.Button1.TabIndex = 61
        Me.Button1.Text = "Lưu"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cboTypeSort
        '
        Me.cboTypeSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeSort.FormattingEnabled = True
        Me.cboTypeSort.Items.AddRange(New Object() {"ASC", "DESC"})
        Me.cboTypeSort.Location = New System.Drawing.Point(571, 14)
        Me.cboTypeSort.Name = "cboTypeSort"
        Me.cboTypeSort.Size = New System.Drawing.Size(79, 21)
        Me.cboTypeSort.TabIndex = 60
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(519, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Sắp xếp"
        '
        'cboColSort
        '
        Me.cboColSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColSort.FormattingEnabled = True
        Me.cboColSort.Location = New System.Drawing.Point(309, 14)
        Me.cboColSort.Name = "cboColSort"
        Me.cboColSort.Size = New System.Drawing.Size(204, 21)
        Me.cboColSort.TabIndex = 58
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(192, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Chọn cột cấn sắp xếp"
        '
        'cmbBand
        '
        Me.cmbBand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBand.FormattingEnabled = True
        Me.cmbBand.Location = New System.Drawing.Point(88, 14)
        Me.cmbBand.Name = "cmbBand"
        Me.cmbBand.Size = New System.Drawing.Size(79, 21)
        Me.cmbBand.TabIndex = 56
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Chọn nhóm"
        '
        'chGroupbyBox
        '
        Me.chGroupbyBox.AutoSize = True
        Me.chGroupbyBox.Location = New System.Drawing.Point(430, 68)
        Me.chGroupbyBox.Name = "chGroupbyBox"
        Me.chGroupbyBox.Size = New System.Drawing.Size(107, 17)
        Me.chGroupbyBox.TabIndex = 54
        Me.chGroupbyBox.Text = "Nhóm cột/ không"
        Me.chGroupbyBox.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(20, 101)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(119, 17)
        Me.CheckBox2.TabIndex = 53
        Me.CheckBox2.Text = "Mặc đinh/ Tùy chọn"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(257, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 16)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Tự động kích thướt cột"
        '
        'CmbAutoFitStyle
        '
        Me.CmbAutoFitStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAutoFitStyle.Items.AddRange(New Object() {"Tự động cột sau cùng", "Không tự động", "Tự động tất cả cột"})
        Me.CmbAutoFitStyle.Location = New System.Drawing.Point(260, 66)
        Me.CmbAutoFitStyle.Name = "CmbAutoFitStyle"
        Me.CmbAutoFitStyle.Size = New System.Drawing.Size(154, 21)
        Me.CmbAutoFitStyle.TabIndex = 51
        '
        'lbh
        '
        Me.lbh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbh.Location = New System.Drawing.Point(85, 48)
        Me.lbh.Name = "lbh"
        Me.lbh.Size = New System.Drawing.Size(74, 44)
        Me.lbh.TabIndex = 50
        Me.lbh.Text = "Mầu Phân biệt dòng"
        Me.lbh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(163, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Chiều cao dòng"
        '
        'CmbRowSizing
        '
        Me.CmbRowSizing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRowSizing.Items.AddRange(New Object() {"Tự động", "Mặc định", "Cố định", "Tùy chọn"})
        Me.CmbRowSizing.Location = New System.Drawing.Point(163, 66)
        Me.CmbRowSizing.Name = "CmbRowSizing"
        Me.CmbRowSizing.Size = New System.Drawing.Size(90, 21)
        Me.CmbRowSizing.TabIndex = 48
        '
        'lbr
        '
        Me.lbr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbr.Location = New System.Drawing.Point(7, 48)
        Me.lbr.Name = "lbr"
        Me.lbr.Size = New System.Drawing.Size(74, 44)
        Me.lbr.TabIndex = 47
        Me.lbr.Text = "Mầu nền"
        Me.lbr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(163, 98)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(136, 20)
        Me.CheckBox1.TabIndex = 46
        Me.CheckBox1.Text = "Tất cả/ cột hiển thị"
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(309, 93)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(44, 21)
        Me.txtFind.TabIndex = 45
        Me.txtFind.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(359, 96)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 44
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Grid)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(656, 379)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        '
        'Grid
        '
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Grid.DisplayLayout.Appearance = Appearance16
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.Grid.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Grid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.Grid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.GroupByBox.Prompt = " "
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Grid.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance17.BackColor = System.Drawing.SystemColors.Highlight
        Appearance17.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.Grid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Grid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Grid.DisplayLayout.Override.CellAppearance = Appearance8
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Grid.DisplayLayout.Override.CellPadding = 0
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.Grid.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance7.TextHAlignAsString = "Left"
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.Grid.DisplayLayout.Override.RowAppearance = Appearance6
        Me.Grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Grid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(3, 17)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(650, 359)
        Me.Grid.TabIndex = 0
        Me.Grid.Text = "UltraGrid1"
        '
        'FrmFormatUltraGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(656, 560)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FrmFormatUltraGrid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RentarelUti"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbAutoFitStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lbh As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbRowSizing As System.Windows.Forms.ComboBox
    Friend WithEvents lbr As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chGroupbyBox As System.Windows.Forms.CheckBox
    Friend WithEvents cmbBand As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboTypeSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboColSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
