<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDiscount_Enclose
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.SizeInPoints = 14.0!
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(788, 43)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "CHIẾT KHẤU: KHUYẾN MÃI KÈM THEO"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.Controls.Add(Me.btnSave)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 491)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(788, 33)
        Me.UltraGroupBox1.TabIndex = 7
        Me.UltraGroupBox1.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'btnSave
        '
        Appearance29.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance29.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance29.Image = Global.TorbeVia.Desktop.My.Resources.Resources.yes32x32_24_bit
        Me.btnSave.Appearance = Appearance29
        Me.btnSave.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance8.BackColor = System.Drawing.Color.Yellow
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSave.HotTrackAppearance = Appearance8
        Me.btnSave.Location = New System.Drawing.Point(601, 6)
        Me.btnSave.Name = "btnSave"
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.btnSave.PressedAppearance = Appearance15
        Me.btnSave.Size = New System.Drawing.Size(80, 26)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Chọn"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Chọn")
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnExit
        '
        Appearance5.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance5.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit1
        Me.btnExit.Appearance = Appearance5
        Me.btnExit.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Appearance7.BackColor = System.Drawing.Color.Yellow
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnExit.HotTrackAppearance = Appearance7
        Me.btnExit.Location = New System.Drawing.Point(686, 6)
        Me.btnExit.Name = "btnExit"
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance72.BackColor2 = System.Drawing.Color.White
        Appearance72.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnExit.PressedAppearance = Appearance72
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
        Appearance6.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grbProduct1.Appearance = Appearance6
        Me.grbProduct1.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance1.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProduct1.ContentAreaAppearance = Appearance1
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
        Appearance3.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance3
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance9
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance76
        Appearance2.BackColor = System.Drawing.Color.RoyalBlue
        Appearance2.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance27
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance11.BackColor = System.Drawing.Color.AliceBlue
        Appearance11.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance12.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance12
        Appearance14.BackColor = System.Drawing.Color.AliceBlue
        Appearance14.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance14
        Me.GridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.GridProduct.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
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
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance17
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance77.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance77.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance77
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance59
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance78.BackColor2 = System.Drawing.SystemColors.Control
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance78
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance79
        Appearance82.BackColor = System.Drawing.SystemColors.Highlight
        Appearance82.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance82
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance38
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance39
        Appearance40.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommandButton
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance20
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance84.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance84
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
        Appearance10.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance10.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance10.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_left
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRemove.Appearance = Appearance10
        Me.btnRemove.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance85.BackColor = System.Drawing.Color.Yellow
        Appearance85.BackColor2 = System.Drawing.Color.White
        Appearance85.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnRemove.HotTrackAppearance = Appearance85
        Me.btnRemove.Location = New System.Drawing.Point(5, 191)
        Me.btnRemove.Name = "btnRemove"
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance86.BackColor2 = System.Drawing.Color.White
        Appearance86.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnRemove.PressedAppearance = Appearance86
        Me.btnRemove.Size = New System.Drawing.Size(30, 23)
        Me.btnRemove.TabIndex = 19
        Me.btnRemove.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRemove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnAdd
        '
        Appearance22.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance22.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_right
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance22
        Me.btnAdd.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance83.BackColor = System.Drawing.Color.Yellow
        Appearance83.BackColor2 = System.Drawing.Color.White
        Appearance83.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAdd.HotTrackAppearance = Appearance83
        Me.btnAdd.Location = New System.Drawing.Point(5, 149)
        Me.btnAdd.Name = "btnAdd"
        Appearance87.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance87.BackColor2 = System.Drawing.Color.White
        Appearance87.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnAdd.PressedAppearance = Appearance87
        Me.btnAdd.Size = New System.Drawing.Size(30, 23)
        Me.btnAdd.TabIndex = 20
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance21.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance21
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
        Appearance23.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance23
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance25
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance35.BackColor = System.Drawing.Color.RoyalBlue
        Appearance35.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance41
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance19.BackColor = System.Drawing.Color.AliceBlue
        Appearance19.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance30.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.AliceBlue
        Appearance31.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance31
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance32
        Me.Grid.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(1, 17)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(465, 421)
        Me.Grid.TabIndex = 5
        '
        'FrmDiscount_Enclose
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
        Me.Name = "FrmDiscount_Enclose"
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
