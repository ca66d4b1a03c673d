<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDiscount_EncloseSup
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
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.grbProduct1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnRemove = New Infragistics.Win.Misc.UltraButton
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProduct1.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.SizeInPoints = 14.0!
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(788, 43)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "CHIẾT KHẤU: KHUYẾN MÃI KÈM THEO"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.UseOptionalSettings
        Me.UltraGroupBox1.Controls.Add(Me.btnSave)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 491)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(788, 33)
        Me.UltraGroupBox1.TabIndex = 7
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnSave
        '
        Appearance37.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance37.BackColor2 = System.Drawing.Color.White
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance37.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance37.Image = Global.TorbeVia.Desktop.My.Resources.Resources.yes32x32_24_bit
        Me.btnSave.Appearance = Appearance37
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Appearance34.BackColor = System.Drawing.Color.Yellow
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnSave.HotTrackAppearance = Appearance34
        Me.btnSave.Location = New System.Drawing.Point(601, 6)
        Me.btnSave.Name = "btnSave"
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.White
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSave.PressedAppearance = Appearance40
        Me.btnSave.Size = New System.Drawing.Size(80, 26)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Chọn"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Chọn")
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnExit
        '
        Appearance101.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance101.BackColor2 = System.Drawing.Color.White
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance101.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance101.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit1
        Me.btnExit.Appearance = Appearance101
        Me.btnExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Appearance102.BackColor = System.Drawing.Color.Yellow
        Appearance102.BackColor2 = System.Drawing.Color.White
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnExit.HotTrackAppearance = Appearance102
        Me.btnExit.Location = New System.Drawing.Point(686, 6)
        Me.btnExit.Name = "btnExit"
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnExit.PressedAppearance = Appearance4
        Me.btnExit.Size = New System.Drawing.Size(99, 26)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "Thoát (Esc)"
        Me.ToolTip1.SetToolTip(Me.btnExit, "Esc")
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(788, 445)
        Me.Panel1.TabIndex = 8
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grbProduct1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox2, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(788, 445)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'grbProduct1
        '
        Appearance14.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grbProduct1.Appearance = Appearance14
        Me.grbProduct1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007RibbonGroup
        Appearance2.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProduct1.ContentAreaAppearance = Appearance2
        Me.grbProduct1.Controls.Add(Me.GridProduct)
        Me.grbProduct1.Controls.Add(Me.Panel2)
        Me.grbProduct1.Controls.Add(Me.Panel3)
        Me.grbProduct1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProduct1.Location = New System.Drawing.Point(3, 3)
        Me.grbProduct1.Name = "grbProduct1"
        Me.grbProduct1.Size = New System.Drawing.Size(309, 439)
        Me.grbProduct1.TabIndex = 9
        Me.grbProduct1.Text = "Danh sách hàng hóa"
        '
        'GridProduct
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance18
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance70.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance70
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance80
        Appearance6.BackColor = System.Drawing.Color.RoyalBlue
        Appearance6.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance86.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance88
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance92.BackColor = System.Drawing.Color.AliceBlue
        Appearance92.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.FontData.BoldAsString = "True"
        Appearance92.TextHAlignAsString = "Left"
        Appearance92.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance92
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance99.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance99
        Appearance103.BackColor = System.Drawing.Color.AliceBlue
        Appearance103.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance103
        Me.GridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance97.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance97.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance97
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Location = New System.Drawing.Point(1, 46)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(267, 392)
        Me.GridProduct.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboGroup)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(267, 29)
        Me.Panel2.TabIndex = 6
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Appearance73.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance73
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance78.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance78.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance78.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance78
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance81.BackColor2 = System.Drawing.SystemColors.Control
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance81
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance95
        Appearance62.BackColor = System.Drawing.SystemColors.Highlight
        Appearance62.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance62
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance63
        Appearance104.BorderColor = System.Drawing.Color.Silver
        Appearance104.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance104
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance61
        Appearance5.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance9
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Location = New System.Drawing.Point(119, 3)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(150, 23)
        Me.cboGroup.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Nhóm hàng"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnRemove)
        Me.Panel3.Controls.Add(Me.btnAdd)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(268, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(40, 421)
        Me.Panel3.TabIndex = 7
        '
        'btnRemove
        '
        Appearance12.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance12.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance12.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_left
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRemove.Appearance = Appearance12
        Me.btnRemove.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Appearance83.BackColor = System.Drawing.Color.Yellow
        Appearance83.BackColor2 = System.Drawing.Color.White
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnRemove.HotTrackAppearance = Appearance83
        Me.btnRemove.Location = New System.Drawing.Point(5, 191)
        Me.btnRemove.Name = "btnRemove"
        Appearance84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance84.BackColor2 = System.Drawing.Color.White
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnRemove.PressedAppearance = Appearance84
        Me.btnRemove.Size = New System.Drawing.Size(30, 23)
        Me.btnRemove.TabIndex = 19
        Me.btnRemove.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRemove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnAdd
        '
        Appearance77.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance77.BackColor2 = System.Drawing.Color.White
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance77.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance77.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_right
        Appearance77.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance77.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance77
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Appearance90.BackColor = System.Drawing.Color.Yellow
        Appearance90.BackColor2 = System.Drawing.Color.White
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnAdd.HotTrackAppearance = Appearance90
        Me.btnAdd.Location = New System.Drawing.Point(5, 149)
        Me.btnAdd.Name = "btnAdd"
        Appearance85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance85.BackColor2 = System.Drawing.Color.White
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnAdd.PressedAppearance = Appearance85
        Me.btnAdd.Size = New System.Drawing.Size(30, 23)
        Me.btnAdd.TabIndex = 20
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007RibbonGroup
        Appearance91.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance91
        Me.UltraGroupBox2.Controls.Add(Me.Grid)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(318, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(467, 439)
        Me.UltraGroupBox2.TabIndex = 10
        Me.UltraGroupBox2.Text = "Danh sách hàng kèm theo"
        '
        'Grid
        '
        Appearance60.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance60
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance66.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance66
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance75
        Appearance89.BackColor = System.Drawing.Color.RoyalBlue
        Appearance89.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance89.FontData.BoldAsString = "True"
        Appearance89.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance89
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance79.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance79
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance94
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance100.BackColor = System.Drawing.Color.AliceBlue
        Appearance100.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance100.FontData.BoldAsString = "True"
        Appearance100.TextHAlignAsString = "Left"
        Appearance100.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance100
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance13.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance13
        Appearance21.BackColor = System.Drawing.Color.AliceBlue
        Appearance21.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance21
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance17
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(1, 17)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(465, 421)
        Me.Grid.TabIndex = 5
        '
        'FrmDiscount_EncloseSup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(794, 527)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FrmDiscount_EncloseSup"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProduct1.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grbProduct1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnRemove As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
