<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEndProduct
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnMake")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("labTrangthai")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTrangthai")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnMake")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("labTrangthai")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTrangthai")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance1010 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1003 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1004 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1005 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1006 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1007 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1008 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1009 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1001 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.FrmEndProduct_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GridImport = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GridMaterial = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Tool1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CautaoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HieuchinhcautaoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XoacautaoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Task = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Task_UpdatePrice = New System.Windows.Forms.ToolStripMenuItem
        Me.MuaHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DatMuaHang = New System.Windows.Forms.ToolStripMenuItem
        Me.T_NhapHang = New System.Windows.Forms.ToolStripMenuItem
        Me.BánHàngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Baogia = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DatBanHang = New System.Windows.Forms.ToolStripMenuItem
        Me.T_XuatBan = New System.Windows.Forms.ToolStripMenuItem
        Me.T_ChuyenKho = New System.Windows.Forms.ToolStripMenuItem
        Me.FrmEndProduct_Fill_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GridImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tool1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.Image = My.Resources.Resources.cubes
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(822, 28)
        Me.UltraLabel1.TabIndex = 36
        Me.UltraLabel1.Text = "Danh sách cấu tạo thành phẩm"
        '
        'FrmEndProduct_Fill_Panel
        '
        Me.FrmEndProduct_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmEndProduct_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmEndProduct_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmEndProduct_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmEndProduct_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmEndProduct_Fill_Panel.Name = "FrmEndProduct_Fill_Panel"
        Me.FrmEndProduct_Fill_Panel.Size = New System.Drawing.Size(822, 588)
        Me.FrmEndProduct_Fill_Panel.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GridImport)
        Me.Panel2.Controls.Add(Me.Grid)
        Me.Panel2.Controls.Add(Me.GridMaterial)
        Me.Panel2.Controls.Add(Me.LabelBottom)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(822, 560)
        Me.Panel2.TabIndex = 38
        '
        'GridImport
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.GridImport.DisplayLayout.Appearance = Appearance5
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance66.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance66
        Me.GridImport.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridImport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridImport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridImport.DisplayLayout.InterBandSpacing = 10
        Me.GridImport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridImport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridImport.DisplayLayout.Override.ActiveCellAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.RoyalBlue
        Appearance3.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.GridImport.DisplayLayout.Override.ActiveRowAppearance = Appearance3
        Me.GridImport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.GridImport.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.GridImport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridImport.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridImport.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridImport.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport.DisplayLayout.Override.FilterRowAppearance = Appearance6
        Me.GridImport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance7.BackColor = System.Drawing.Color.AliceBlue
        Appearance7.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridImport.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.GridImport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance8.BackColor = System.Drawing.Color.AliceBlue
        Me.GridImport.DisplayLayout.Override.RowAlternateAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.AliceBlue
        Appearance9.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridImport.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Me.GridImport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridImport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.GridImport.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.GridImport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.GridImport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.GridImport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridImport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridImport.Location = New System.Drawing.Point(582, 95)
        Me.GridImport.Name = "GridImport"
        Me.GridImport.Size = New System.Drawing.Size(192, 101)
        Me.GridImport.TabIndex = 51
        Me.GridImport.Visible = False
        '
        'Grid
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance20
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance17
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.RoyalBlue
        Appearance19.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance15
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance12.BackColor = System.Drawing.Color.AliceBlue
        Appearance12.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance13.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.AliceBlue
        Appearance14.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance14
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 26)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(822, 259)
        Me.Grid.TabIndex = 45
        '
        'GridMaterial
        '
        Appearance22.BackColor = System.Drawing.Color.White
        Me.GridMaterial.DisplayLayout.Appearance = Appearance22
        Me.GridMaterial.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance21
        Me.GridMaterial.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridMaterial.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridMaterial.DisplayLayout.GroupByBox.Hidden = True
        Me.GridMaterial.DisplayLayout.InterBandSpacing = 10
        Me.GridMaterial.DisplayLayout.MaxColScrollRegions = 1
        Me.GridMaterial.DisplayLayout.MaxRowScrollRegions = 1
        Appearance1010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridMaterial.DisplayLayout.Override.ActiveCellAppearance = Appearance1010
        Appearance1003.BackColor = System.Drawing.Color.RoyalBlue
        Appearance1003.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance1003.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1003.FontData.BoldAsString = "True"
        Appearance1003.ForeColor = System.Drawing.Color.White
        Me.GridMaterial.DisplayLayout.Override.ActiveRowAppearance = Appearance1003
        Me.GridMaterial.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridMaterial.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridMaterial.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1004.BackColor = System.Drawing.Color.Transparent
        Me.GridMaterial.DisplayLayout.Override.CardAreaAppearance = Appearance1004
        Me.GridMaterial.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridMaterial.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridMaterial.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridMaterial.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance1005.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridMaterial.DisplayLayout.Override.FilterRowAppearance = Appearance1005
        Me.GridMaterial.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance1006.BackColor = System.Drawing.Color.AliceBlue
        Appearance1006.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance1006.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1006.FontData.BoldAsString = "True"
        Appearance1006.TextHAlignAsString = "Left"
        Appearance1006.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridMaterial.DisplayLayout.Override.HeaderAppearance = Appearance1006
        Me.GridMaterial.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance1007.BackColor = System.Drawing.Color.AliceBlue
        Me.GridMaterial.DisplayLayout.Override.RowAlternateAppearance = Appearance1007
        Appearance1008.BackColor = System.Drawing.Color.AliceBlue
        Appearance1008.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance1008.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridMaterial.DisplayLayout.Override.RowSelectorAppearance = Appearance1008
        Me.GridMaterial.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridMaterial.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridMaterial.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance1009.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1009.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1009.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1009.ForeColor = System.Drawing.Color.Black
        Me.GridMaterial.DisplayLayout.Override.SelectedRowAppearance = Appearance1009
        Me.GridMaterial.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.GridMaterial.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.GridMaterial.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridMaterial.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridMaterial.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridMaterial.Location = New System.Drawing.Point(0, 285)
        Me.GridMaterial.Name = "GridMaterial"
        Me.GridMaterial.Size = New System.Drawing.Size(822, 245)
        Me.GridMaterial.TabIndex = 46
        '
        'LabelBottom
        '
        Appearance1001.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1001.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1001.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1001.FontData.BoldAsString = "True"
        Appearance1001.FontData.SizeInPoints = 8.0!
        Appearance1001.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1001.TextHAlignAsString = "Left"
        Appearance1001.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance1001
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 530)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(822, 30)
        Me.LabelBottom.TabIndex = 42
        Me.LabelBottom.Text = "Click phải chọm menu chức năng ..."
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 534)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Tool1
        '
        'Tool1
        '
        Me.Tool1.DesignerFlags = 1
        Me.Tool1.DockWithinContainer = Me.Panel2
        Me.Tool1.LockToolbars = True
        Me.Tool1.ShowFullMenusDelay = 500
        Me.Tool1.ShowQuickCustomizeButton = False
        Me.Tool1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, LabelTool1, ComboBoxTool1})
        UltraToolbar1.Text = "Toolbar"
        Me.Tool1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Tool1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.Image = My.Resources.Resources.package
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool2.SharedPropsInternal.Caption = "Cấu tạo"
        ButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.TextHAlignAsString = "Center"
        LabelTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        LabelTool2.SharedPropsInternal.Caption = "Trạng thái"
        ValueListItem10.DataValue = "ValueListItem0"
        ValueListItem10.DisplayText = "Tất cả"
        ValueListItem11.DataValue = "ValueListItem1"
        ValueListItem11.DisplayText = "Có cấu tạo TP"
        ValueListItem12.DataValue = "ValueListItem2"
        ValueListItem12.DisplayText = "Không có cấu tạo TP"
        ValueList2.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem10, ValueListItem11, ValueListItem12})
        ComboBoxTool2.ValueList = ValueList2
        Me.Tool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, LabelTool2, ComboBoxTool2})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(822, 26)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 534)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Tool1
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(822, 26)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Tool1
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 560)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(822, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Tool1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(822, 28)
        Me.Panel1.TabIndex = 37
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CautaoToolStripMenuItem, Me.HieuchinhcautaoToolStripMenuItem, Me.XoacautaoToolStripMenuItem, Me.ToolStripMenuItem1, Me.T_Edit, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripMenuItem4, Me.T_Layout, Me.T_Search, Me.T_Print, Me.ToolStripMenuItem3, Me.T_Import, Me.T_Export, Me.ToolStripMenuItem2, Me.T_Task})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(212, 342)
        '
        'CautaoToolStripMenuItem
        '
        Me.CautaoToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.CautaoToolStripMenuItem.Image = My.Resources.Resources.package
        Me.CautaoToolStripMenuItem.Name = "CautaoToolStripMenuItem"
        Me.CautaoToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.CautaoToolStripMenuItem.Text = "Cấu tạo"
        '
        'HieuchinhcautaoToolStripMenuItem
        '
        Me.HieuchinhcautaoToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.HieuchinhcautaoToolStripMenuItem.Image = My.Resources.Resources.new_item232x32_24_bit
        Me.HieuchinhcautaoToolStripMenuItem.Name = "HieuchinhcautaoToolStripMenuItem"
        Me.HieuchinhcautaoToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.HieuchinhcautaoToolStripMenuItem.Text = "Hiệu chỉnh cấu tạo"
        '
        'XoacautaoToolStripMenuItem
        '
        Me.XoacautaoToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.XoacautaoToolStripMenuItem.Image = My.Resources.Resources.table_sql_delete
        Me.XoacautaoToolStripMenuItem.Name = "XoacautaoToolStripMenuItem"
        Me.XoacautaoToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.XoacautaoToolStripMenuItem.Text = "Xóa cấu tạo"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(208, 6)
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = My.Resources.Resources.edit2
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_Edit.Size = New System.Drawing.Size(211, 22)
        Me.T_Edit.Text = "Xem / Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(211, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.delete1
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(211, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(208, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(211, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(211, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(208, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(211, 22)
        Me.T_Layout.Text = "Điểu chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(211, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(211, 22)
        Me.T_Print.Text = "In ấn"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(208, 6)
        '
        'T_Import
        '
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = My.Resources.Resources.import3
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = "Ctrl+I"
        Me.T_Import.Size = New System.Drawing.Size(211, 22)
        Me.T_Import.Text = "Nhập từ Excel"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(211, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(208, 6)
        '
        'T_Task
        '
        Me.T_Task.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Task_UpdatePrice, Me.MuaHàngToolStripMenuItem, Me.BánHàngToolStripMenuItem, Me.T_ChuyenKho})
        Me.T_Task.ForeColor = System.Drawing.Color.Navy
        Me.T_Task.Image = My.Resources.Resources.Accounting
        Me.T_Task.Name = "T_Task"
        Me.T_Task.Size = New System.Drawing.Size(211, 22)
        Me.T_Task.Text = "Nghiệp vụ"
        '
        'T_Task_UpdatePrice
        '
        Me.T_Task_UpdatePrice.ForeColor = System.Drawing.Color.Navy
        Me.T_Task_UpdatePrice.Image = My.Resources.Resources.money2
        Me.T_Task_UpdatePrice.Name = "T_Task_UpdatePrice"
        Me.T_Task_UpdatePrice.ShortcutKeyDisplayString = ""
        Me.T_Task_UpdatePrice.Size = New System.Drawing.Size(146, 22)
        Me.T_Task_UpdatePrice.Text = "Cập nhật giá"
        '
        'MuaHàngToolStripMenuItem
        '
        Me.MuaHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_DatMuaHang, Me.T_NhapHang})
        Me.MuaHàngToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.MuaHàngToolStripMenuItem.Name = "MuaHàngToolStripMenuItem"
        Me.MuaHàngToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.MuaHàngToolStripMenuItem.Text = "Mua hàng"
        '
        'T_DatMuaHang
        '
        Me.T_DatMuaHang.ForeColor = System.Drawing.Color.Navy
        Me.T_DatMuaHang.Name = "T_DatMuaHang"
        Me.T_DatMuaHang.Size = New System.Drawing.Size(137, 22)
        Me.T_DatMuaHang.Text = "Đặt hàng"
        '
        'T_NhapHang
        '
        Me.T_NhapHang.ForeColor = System.Drawing.Color.Navy
        Me.T_NhapHang.Name = "T_NhapHang"
        Me.T_NhapHang.Size = New System.Drawing.Size(137, 22)
        Me.T_NhapHang.Text = "Nhập hàng"
        '
        'BánHàngToolStripMenuItem
        '
        Me.BánHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Baogia, Me.T_DatBanHang, Me.T_XuatBan})
        Me.BánHàngToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.BánHàngToolStripMenuItem.Name = "BánHàngToolStripMenuItem"
        Me.BánHàngToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.BánHàngToolStripMenuItem.Text = "Bán hàng"
        '
        'T_Baogia
        '
        Me.T_Baogia.ForeColor = System.Drawing.Color.Navy
        Me.T_Baogia.Name = "T_Baogia"
        Me.T_Baogia.Size = New System.Drawing.Size(130, 22)
        Me.T_Baogia.Text = "Báo giá"
        '
        'T_DatBanHang
        '
        Me.T_DatBanHang.ForeColor = System.Drawing.Color.Navy
        Me.T_DatBanHang.Name = "T_DatBanHang"
        Me.T_DatBanHang.Size = New System.Drawing.Size(130, 22)
        Me.T_DatBanHang.Text = "Đặt hàng"
        '
        'T_XuatBan
        '
        Me.T_XuatBan.ForeColor = System.Drawing.Color.Navy
        Me.T_XuatBan.Name = "T_XuatBan"
        Me.T_XuatBan.Size = New System.Drawing.Size(130, 22)
        Me.T_XuatBan.Text = "Xuất bán"
        '
        'T_ChuyenKho
        '
        Me.T_ChuyenKho.ForeColor = System.Drawing.Color.Navy
        Me.T_ChuyenKho.Name = "T_ChuyenKho"
        Me.T_ChuyenKho.Size = New System.Drawing.Size(146, 22)
        Me.T_ChuyenKho.Text = "Chuyển kho"
        '
        'FrmEndProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(822, 588)
        Me.Controls.Add(Me.FrmEndProduct_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmEndProduct"
        Me.Text = "TorbeVia.Net"
        Me.FrmEndProduct_Fill_Panel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.GridImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tool1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FrmEndProduct_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Tool1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridMaterial As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Task As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Task_UpdatePrice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuaHàngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DatMuaHang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NhapHang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BánHàngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Baogia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DatBanHang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_XuatBan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ChuyenKho As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CautaoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HieuchinhcautaoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XoacautaoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GridImport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
End Class
