<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBeginDebt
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
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboOject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Reset = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.cboOject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance36.FontData.BoldAsString = "True"
        appearance36.FontData.SizeInPoints = 12.0!
        appearance36.Image = My.Resources.Resources.money
        appearance36.TextHAlignAsString = "Left"
        appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = appearance36
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(851, 23)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Công nợ đầu kỳ"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        appearance25.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = appearance25
        Me.UltraGroupBox2.Controls.Add(Me.cboOject)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.btnSave)
        Me.UltraGroupBox2.Controls.Add(Me.cboGroup)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 23)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(851, 51)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.Text = "Điều kiện lọc"
        '
        'cboOject
        '
        Me.cboOject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance26.BackColor = System.Drawing.SystemColors.Window
        appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboOject.DisplayLayout.Appearance = appearance26
        Me.cboOject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboOject.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboOject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOject.DisplayLayout.GroupByBox.Appearance = appearance27
        appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOject.DisplayLayout.GroupByBox.BandLabelAppearance = appearance28
        Me.cboOject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance29.BackColor2 = System.Drawing.SystemColors.Control
        appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOject.DisplayLayout.GroupByBox.PromptAppearance = appearance29
        Me.cboOject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboOject.DisplayLayout.MaxRowScrollRegions = 1
        appearance30.BackColor = System.Drawing.SystemColors.Window
        appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboOject.DisplayLayout.Override.ActiveCellAppearance = appearance30
        appearance31.BackColor = System.Drawing.SystemColors.Highlight
        appearance31.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboOject.DisplayLayout.Override.ActiveRowAppearance = appearance31
        Me.cboOject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboOject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.cboOject.DisplayLayout.Override.CardAreaAppearance = appearance32
        appearance33.BorderColor = System.Drawing.Color.Silver
        appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboOject.DisplayLayout.Override.CellAppearance = appearance33
        Me.cboOject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboOject.DisplayLayout.Override.CellPadding = 0
        appearance34.BackColor = System.Drawing.SystemColors.Control
        appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOject.DisplayLayout.Override.GroupByRowAppearance = appearance34
        appearance35.TextHAlignAsString = "Left"
        Me.cboOject.DisplayLayout.Override.HeaderAppearance = appearance35
        Me.cboOject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboOject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        appearance9.BackColor = System.Drawing.SystemColors.Window
        appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboOject.DisplayLayout.Override.RowAppearance = appearance9
        Me.cboOject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        appearance2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboOject.DisplayLayout.Override.TemplateAddRowAppearance = appearance2
        Me.cboOject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboOject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboOject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboOject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboOject.Location = New System.Drawing.Point(442, 18)
        Me.cboOject.Name = "cboOject"
        Me.cboOject.Size = New System.Drawing.Size(171, 23)
        Me.cboOject.TabIndex = 4
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(374, 22)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(62, 19)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "Đối tượng"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 22)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(101, 19)
        Me.UltraLabel3.TabIndex = 0
        Me.UltraLabel3.Text = "Nhóm khách hàng"
        '
        'btnSave
        '
        appearance37.BackColor = System.Drawing.Color.LightSteelBlue
        appearance37.BackColor2 = System.Drawing.Color.White
        appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance37.BorderColor = System.Drawing.Color.LightSteelBlue
        appearance37.FontData.BoldAsString = "True"
        appearance37.ForeColor = System.Drawing.Color.Black
        appearance37.Image = My.Resources.Resources.disk_blue
        Me.btnSave.Appearance = appearance37
        Me.btnSave.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        appearance49.BackColor = System.Drawing.Color.Yellow
        appearance49.BackColor2 = System.Drawing.Color.White
        appearance49.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSave.HotTrackAppearance = appearance49
        Me.btnSave.Location = New System.Drawing.Point(675, 17)
        Me.btnSave.Name = "btnSave"
        appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance51.BackColor2 = System.Drawing.Color.White
        appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSave.PressedAppearance = appearance51
        Me.btnSave.Size = New System.Drawing.Size(111, 26)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Cập nhập(F2)"
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance47.BackColor = System.Drawing.SystemColors.Window
        appearance47.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = appearance47
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        appearance48.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = appearance48
        appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = appearance50
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance10.BackColor2 = System.Drawing.SystemColors.Control
        appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = appearance10
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        appearance11.BackColor = System.Drawing.SystemColors.Window
        appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = appearance11
        appearance12.BackColor = System.Drawing.SystemColors.Highlight
        appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = appearance12
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = appearance13
        appearance14.BorderColor = System.Drawing.Color.Silver
        appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = appearance14
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        appearance15.BackColor = System.Drawing.SystemColors.Control
        appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = appearance15
        appearance16.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = appearance16
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        appearance17.BackColor = System.Drawing.SystemColors.Window
        appearance17.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = appearance17
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = appearance18
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboGroup.Location = New System.Drawing.Point(119, 18)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(240, 23)
        Me.cboGroup.TabIndex = 1
        '
        'UltraLabel2
        '
        appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance19.FontData.BoldAsString = "True"
        appearance19.FontData.SizeInPoints = 8.0!
        appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = appearance19
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 473)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(851, 30)
        Me.UltraLabel2.TabIndex = 6
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Edit, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator3, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripSeparator1, Me.T_Layout, Me.T_Search, Me.ToolStripSeparator2, Me.T_Reset, Me.T_Import, Me.T_Export})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(223, 264)
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = My.Resources.Resources.view
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_Edit.Size = New System.Drawing.Size(222, 22)
        Me.T_Edit.Text = "Xem/Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(222, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(222, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(219, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(222, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(222, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(219, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(222, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(222, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(219, 6)
        '
        'T_Reset
        '
        Me.T_Reset.ForeColor = System.Drawing.Color.Navy
        Me.T_Reset.Name = "T_Reset"
        Me.T_Reset.ShortcutKeyDisplayString = "Ctrl+O"
        Me.T_Reset.Size = New System.Drawing.Size(222, 22)
        Me.T_Reset.Text = "Reset mặc định đầu kỳ"
        '
        'T_Import
        '
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = My.Resources.Resources.import3
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = "Ctrl+I"
        Me.T_Import.Size = New System.Drawing.Size(222, 22)
        Me.T_Import.Text = "Nhập từ Excel"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(222, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'Grid
        '
        appearance54.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = appearance54
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        appearance57.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = appearance57
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = appearance55
        appearance56.BackColor = System.Drawing.Color.RoyalBlue
        appearance56.BackColor2 = System.Drawing.Color.CornflowerBlue
        appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance56.FontData.BoldAsString = "True"
        appearance56.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = appearance56
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        appearance20.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = appearance20
        appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = appearance21
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = appearance22
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        appearance23.BackColor = System.Drawing.Color.AliceBlue
        appearance23.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance23.FontData.BoldAsString = "True"
        appearance23.TextHAlignAsString = "Left"
        appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = appearance23
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        appearance24.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = appearance24
        appearance52.BackColor = System.Drawing.Color.AliceBlue
        appearance52.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = appearance52
        Me.Grid.DisplayLayout.Override.RowSelectorNumberStyle = CType(1, Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle)
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance53.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance53.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = appearance53
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 74)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(851, 399)
        Me.Grid.TabIndex = 43
        '
        'FrmBeginDebt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(851, 503)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBeginDebt"
        Me.Text = "TorbeVia.net"
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.cboOject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboOject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents T_Reset As System.Windows.Forms.ToolStripMenuItem
End Class
