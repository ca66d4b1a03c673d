<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDebt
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
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.GridOrders = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.GridImports = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GridImportAlso = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Ton = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.btnMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.GridOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.GridImports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.GridImportAlso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.Ton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTab.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(830, 518)
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(830, 518)
        Me.Panel6.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.GridOrders)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(830, 518)
        Me.Panel8.TabIndex = 1
        '
        'GridOrders
        '
        Appearance41.BackColor = System.Drawing.Color.White
        Me.GridOrders.DisplayLayout.Appearance = Appearance41
        UltraGridBand1.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand1.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance42
        Me.GridOrders.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridOrders.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.GridOrders.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOrders.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOrders.DisplayLayout.InterBandSpacing = 10
        Me.GridOrders.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOrders.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridOrders.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.RoyalBlue
        Appearance44.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.White
        Me.GridOrders.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.GridOrders.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridOrders.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridOrders.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridOrders.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.GridOrders.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Me.GridOrders.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrders.DisplayLayout.Override.FilterCellAppearanceActive = Appearance46
        Me.GridOrders.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridOrders.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridOrders.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridOrders.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridOrders.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrders.DisplayLayout.Override.FilterRowAppearance = Appearance47
        Me.GridOrders.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.TextHAlignAsString = "Center"
        Appearance48.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridOrders.DisplayLayout.Override.HeaderAppearance = Appearance48
        Me.GridOrders.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance49.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOrders.DisplayLayout.Override.RowAlternateAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.Color.AliceBlue
        Appearance50.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOrders.DisplayLayout.Override.RowSelectorAppearance = Appearance50
        Me.GridOrders.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridOrders.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridOrders.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.ForeColor = System.Drawing.Color.Black
        Me.GridOrders.DisplayLayout.Override.SelectedRowAppearance = Appearance51
        Me.GridOrders.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridOrders.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridOrders.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOrders.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOrders.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrders.Location = New System.Drawing.Point(0, 0)
        Me.GridOrders.Name = "GridOrders"
        Me.GridOrders.Size = New System.Drawing.Size(830, 518)
        Me.GridOrders.TabIndex = 3
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(830, 518)
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(830, 518)
        Me.Panel9.TabIndex = 0
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.GridImports)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(830, 518)
        Me.Panel11.TabIndex = 1
        '
        'GridImports
        '
        Appearance52.BackColor = System.Drawing.Color.White
        Me.GridImports.DisplayLayout.Appearance = Appearance52
        UltraGridBand2.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand2.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance1
        Me.GridImports.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridImports.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.GridImports.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridImports.DisplayLayout.GroupByBox.Hidden = True
        Me.GridImports.DisplayLayout.InterBandSpacing = 10
        Me.GridImports.DisplayLayout.MaxColScrollRegions = 1
        Me.GridImports.DisplayLayout.MaxRowScrollRegions = 1
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridImports.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.RoyalBlue
        Appearance54.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.ForeColor = System.Drawing.Color.White
        Me.GridImports.DisplayLayout.Override.ActiveRowAppearance = Appearance54
        Me.GridImports.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridImports.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridImports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridImports.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Me.GridImports.DisplayLayout.Override.CardAreaAppearance = Appearance55
        Me.GridImports.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImports.DisplayLayout.Override.FilterCellAppearanceActive = Appearance56
        Me.GridImports.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridImports.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridImports.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridImports.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridImports.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImports.DisplayLayout.Override.FilterRowAppearance = Appearance57
        Me.GridImports.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance58.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.TextHAlignAsString = "Center"
        Appearance58.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridImports.DisplayLayout.Override.HeaderAppearance = Appearance58
        Me.GridImports.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance61.BackColor = System.Drawing.Color.AliceBlue
        Me.GridImports.DisplayLayout.Override.RowAlternateAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.Color.AliceBlue
        Appearance62.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridImports.DisplayLayout.Override.RowSelectorAppearance = Appearance62
        Me.GridImports.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridImports.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridImports.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.ForeColor = System.Drawing.Color.Black
        Me.GridImports.DisplayLayout.Override.SelectedRowAppearance = Appearance63
        Me.GridImports.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridImports.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridImports.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridImports.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridImports.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridImports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridImports.Location = New System.Drawing.Point(0, 0)
        Me.GridImports.Name = "GridImports"
        Me.GridImports.Size = New System.Drawing.Size(830, 518)
        Me.GridImports.TabIndex = 4
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(830, 518)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GridImportAlso)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(830, 518)
        Me.Panel4.TabIndex = 1
        '
        'GridImportAlso
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Me.GridImportAlso.DisplayLayout.Appearance = Appearance6
        UltraGridBand3.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand3.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance7
        Me.GridImportAlso.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridImportAlso.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.GridImportAlso.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridImportAlso.DisplayLayout.GroupByBox.Hidden = True
        Me.GridImportAlso.DisplayLayout.InterBandSpacing = 10
        Me.GridImportAlso.DisplayLayout.MaxColScrollRegions = 1
        Me.GridImportAlso.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridImportAlso.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.RoyalBlue
        Appearance9.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.GridImportAlso.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.GridImportAlso.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridImportAlso.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridImportAlso.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridImportAlso.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.GridImportAlso.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.GridImportAlso.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImportAlso.DisplayLayout.Override.FilterCellAppearanceActive = Appearance11
        Me.GridImportAlso.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridImportAlso.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridImportAlso.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridImportAlso.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridImportAlso.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImportAlso.DisplayLayout.Override.FilterRowAppearance = Appearance12
        Me.GridImportAlso.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridImportAlso.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.GridImportAlso.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance14.BackColor = System.Drawing.Color.AliceBlue
        Me.GridImportAlso.DisplayLayout.Override.RowAlternateAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.AliceBlue
        Appearance15.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridImportAlso.DisplayLayout.Override.RowSelectorAppearance = Appearance15
        Me.GridImportAlso.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridImportAlso.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridImportAlso.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.GridImportAlso.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.GridImportAlso.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridImportAlso.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridImportAlso.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridImportAlso.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridImportAlso.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridImportAlso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridImportAlso.Location = New System.Drawing.Point(0, 0)
        Me.GridImportAlso.Name = "GridImportAlso"
        Me.GridImportAlso.Size = New System.Drawing.Size(830, 518)
        Me.GridImportAlso.TabIndex = 2
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Ton)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(830, 518)
        '
        'Ton
        '
        Appearance59.BackColor = System.Drawing.Color.White
        Me.Ton.DisplayLayout.Appearance = Appearance59
        UltraGridBand4.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand4.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance2
        Me.Ton.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.Ton.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Ton.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Ton.DisplayLayout.GroupByBox.Hidden = True
        Me.Ton.DisplayLayout.InterBandSpacing = 10
        Me.Ton.DisplayLayout.MaxColScrollRegions = 1
        Me.Ton.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ton.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.RoyalBlue
        Appearance4.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.Ton.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.Ton.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Ton.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Ton.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Ton.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.Ton.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Me.Ton.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ton.DisplayLayout.Override.FilterCellAppearanceActive = Appearance18
        Me.Ton.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Ton.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Ton.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Ton.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Ton.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ton.DisplayLayout.Override.FilterRowAppearance = Appearance19
        Me.Ton.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Ton.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.Ton.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance21.BackColor = System.Drawing.Color.AliceBlue
        Me.Ton.DisplayLayout.Override.RowAlternateAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.AliceBlue
        Appearance22.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Ton.DisplayLayout.Override.RowSelectorAppearance = Appearance22
        Me.Ton.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.Ton.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Ton.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.Ton.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.Ton.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.Ton.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.Ton.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Ton.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Ton.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Ton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ton.Location = New System.Drawing.Point(0, 0)
        Me.Ton.Name = "Ton"
        Me.Ton.Size = New System.Drawing.Size(830, 518)
        Me.Ton.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(834, 564)
        Me.Panel1.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UltraTab)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(834, 541)
        Me.Panel3.TabIndex = 0
        '
        'UltraTab
        '
        Me.UltraTab.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTab.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTab.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTab.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTab.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTab.Location = New System.Drawing.Point(0, 0)
        Me.UltraTab.Name = "UltraTab"
        Me.UltraTab.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTab.Size = New System.Drawing.Size(834, 541)
        Me.UltraTab.Style = CType(4, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTab.TabIndex = 1
        UltraTab2.Key = "px"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Phiếu Xuất Còn Nợ"
        UltraTab3.Key = "pn"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Phiếu Nhập Còn Nợ"
        UltraTab4.Key = "pnt"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Phiếu Nhập Còn Hàng"
        UltraTab1.Key = "T"
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Text = "Danh Sách Hàng Tồn"
        Me.UltraTab.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab4, UltraTab1})
        Me.UltraTab.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(830, 518)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(834, 23)
        Me.Panel2.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.SizeInPoints = 12.0!
        Appearance5.Image = Global.TorbeVia.Desktop.My.Resources.Resources.PX_HangBan
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(834, 23)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Công nợ - hàng tồn sau kết sổ"
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnExportExcel, Me.btnMenu})
        Me.ctMenu.Name = "Menu"
        Me.ctMenu.Size = New System.Drawing.Size(166, 48)
        '
        'btnExportExcel
        '
        Me.btnExportExcel.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        Me.btnExportExcel.Name = "btnExportExcel"
        Me.btnExportExcel.Size = New System.Drawing.Size(165, 22)
        Me.btnExportExcel.Text = "Xuất ra file Excel"
        '
        'btnMenu
        '
        Me.btnMenu.Image = Global.TorbeVia.Desktop.My.Resources.Resources.table_sql_check
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(165, 22)
        Me.btnMenu.Text = "Diều chỉnh hiển thị"
        '
        'frmDebt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(834, 564)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.Name = "frmDebt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.GridOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.GridImports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.GridImportAlso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.Ton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTab.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTab As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GridImportAlso As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents GridImports As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridOrders As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Ton As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
