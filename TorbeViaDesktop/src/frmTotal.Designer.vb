<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTotal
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
        Me.components = New System.ComponentModel.Container()
        Dim GridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint5 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridBagConstraint6 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gLayoutMain = New Infragistics.Win.Misc.UltraGridBagLayoutPanel
        Me.gridLayoutBottom = New Infragistics.Win.Misc.UltraGridBagLayoutPanel
        Me.pBottom_Left = New System.Windows.Forms.Panel
        Me.gridOrderMax = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.pBottom_Right = New System.Windows.Forms.Panel
        Me.gridProSaleMax = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.gridLayoutTop = New Infragistics.Win.Misc.UltraGridBagLayoutPanel
        Me.pTop_Left = New System.Windows.Forms.Panel
        Me.gridStockMin = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.pTop_Right = New System.Windows.Forms.Panel
        Me.gridStockMax = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.gLayoutMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gLayoutMain.SuspendLayout()
        CType(Me.gridLayoutBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridLayoutBottom.SuspendLayout()
        Me.pBottom_Left.SuspendLayout()
        CType(Me.gridOrderMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBottom_Right.SuspendLayout()
        CType(Me.gridProSaleMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLayoutTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridLayoutTop.SuspendLayout()
        Me.pTop_Left.SuspendLayout()
        CType(Me.gridStockMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTop_Right.SuspendLayout()
        CType(Me.gridStockMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gLayoutMain
        '
        Me.gLayoutMain.Controls.Add(Me.gridLayoutBottom)
        Me.gLayoutMain.Controls.Add(Me.gridLayoutTop)
        Me.gLayoutMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gLayoutMain.ExpandToFitHeight = True
        Me.gLayoutMain.ExpandToFitWidth = True
        Me.gLayoutMain.Location = New System.Drawing.Point(0, 0)
        Me.gLayoutMain.Name = "gLayoutMain"
        Me.gLayoutMain.Size = New System.Drawing.Size(822, 605)
        Me.gLayoutMain.TabIndex = 0
        '
        'gridLayoutBottom
        '
        Me.gridLayoutBottom.Controls.Add(Me.pBottom_Left)
        Me.gridLayoutBottom.Controls.Add(Me.pBottom_Right)
        Me.gridLayoutBottom.ExpandToFitHeight = True
        Me.gridLayoutBottom.ExpandToFitWidth = True
        GridBagConstraint1.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint1.OriginX = 0
        GridBagConstraint1.OriginY = 1
        Me.gLayoutMain.SetGridBagConstraint(Me.gridLayoutBottom, GridBagConstraint1)
        Me.gridLayoutBottom.Location = New System.Drawing.Point(0, 302)
        Me.gridLayoutBottom.Name = "gridLayoutBottom"
        Me.gLayoutMain.SetPreferredSize(Me.gridLayoutBottom, New System.Drawing.Size(573, 100))
        Me.gridLayoutBottom.Size = New System.Drawing.Size(822, 303)
        Me.gridLayoutBottom.TabIndex = 0
        '
        'pBottom_Left
        '
        Me.pBottom_Left.Controls.Add(Me.gridOrderMax)
        Me.pBottom_Left.Controls.Add(Me.UltraLabel4)
        GridBagConstraint2.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint2.OriginX = 0
        GridBagConstraint2.OriginY = 0
        Me.gridLayoutBottom.SetGridBagConstraint(Me.pBottom_Left, GridBagConstraint2)
        Me.pBottom_Left.Location = New System.Drawing.Point(0, 0)
        Me.pBottom_Left.Name = "pBottom_Left"
        Me.gridLayoutBottom.SetPreferredSize(Me.pBottom_Left, New System.Drawing.Size(200, 100))
        Me.pBottom_Left.Size = New System.Drawing.Size(411, 303)
        Me.pBottom_Left.TabIndex = 3
        '
        'gridOrderMax
        '
        Me.gridOrderMax.AllowDrop = True
        Appearance41.BackColor = System.Drawing.Color.White
        Me.gridOrderMax.DisplayLayout.Appearance = Appearance41
        Me.gridOrderMax.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance42
        Me.gridOrderMax.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.gridOrderMax.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.gridOrderMax.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.gridOrderMax.DisplayLayout.GroupByBox.Hidden = True
        Me.gridOrderMax.DisplayLayout.InterBandSpacing = 10
        Me.gridOrderMax.DisplayLayout.MaxColScrollRegions = 1
        Me.gridOrderMax.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridOrderMax.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.FontData.BoldAsString = "True"
        Me.gridOrderMax.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.gridOrderMax.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.gridOrderMax.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.gridOrderMax.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        Me.gridOrderMax.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.gridOrderMax.DisplayLayout.Override.BorderStyleCardArea = Infragistics.Win.UIElementBorderStyle.None
        Me.gridOrderMax.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.gridOrderMax.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.gridOrderMax.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.gridOrderMax.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Me.gridOrderMax.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.gridOrderMax.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.gridOrderMax.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.gridOrderMax.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gridOrderMax.DisplayLayout.Override.FilterRowAppearance = Appearance46
        Me.gridOrderMax.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.gridOrderMax.DisplayLayout.Override.FixedRowSortOrder = Infragistics.Win.UltraWinGrid.FixedRowSortOrder.Sorted
        Appearance47.BackColor = System.Drawing.Color.AliceBlue
        Appearance47.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.gridOrderMax.DisplayLayout.Override.HeaderAppearance = Appearance47
        Me.gridOrderMax.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.gridOrderMax.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.gridOrderMax.DisplayLayout.Override.RowSelectorWidth = 24
        Me.gridOrderMax.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.gridOrderMax.DisplayLayout.Override.SelectedRowAppearance = Appearance48
        Me.gridOrderMax.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.gridOrderMax.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.gridOrderMax.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridOrderMax.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.gridOrderMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridOrderMax.Location = New System.Drawing.Point(0, 25)
        Me.gridOrderMax.Name = "gridOrderMax"
        Me.gridOrderMax.Size = New System.Drawing.Size(411, 278)
        Me.gridOrderMax.TabIndex = 17
        '
        'UltraLabel4
        '
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.FontData.SizeInPoints = 10.0!
        Appearance49.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance49.TextHAlignAsString = "Left"
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance49
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(411, 25)
        Me.UltraLabel4.TabIndex = 16
        Me.UltraLabel4.Text = "10 đơn hàng có giá trị lớn nhất"
        '
        'pBottom_Right
        '
        Me.pBottom_Right.Controls.Add(Me.gridProSaleMax)
        Me.pBottom_Right.Controls.Add(Me.UltraLabel3)
        GridBagConstraint4.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint4.OriginX = 1
        GridBagConstraint4.OriginY = 0
        Me.gridLayoutBottom.SetGridBagConstraint(Me.pBottom_Right, GridBagConstraint4)
        Me.pBottom_Right.Location = New System.Drawing.Point(411, 0)
        Me.pBottom_Right.Name = "pBottom_Right"
        Me.pBottom_Right.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.gridLayoutBottom.SetPreferredSize(Me.pBottom_Right, New System.Drawing.Size(200, 100))
        Me.pBottom_Right.Size = New System.Drawing.Size(411, 303)
        Me.pBottom_Right.TabIndex = 2
        '
        'gridProSaleMax
        '
        Me.gridProSaleMax.AllowDrop = True
        Appearance1.BackColor = System.Drawing.Color.White
        Me.gridProSaleMax.DisplayLayout.Appearance = Appearance1
        Me.gridProSaleMax.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance2
        Me.gridProSaleMax.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.gridProSaleMax.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.gridProSaleMax.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.gridProSaleMax.DisplayLayout.GroupByBox.Hidden = True
        Me.gridProSaleMax.DisplayLayout.InterBandSpacing = 10
        Me.gridProSaleMax.DisplayLayout.MaxColScrollRegions = 1
        Me.gridProSaleMax.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridProSaleMax.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Me.gridProSaleMax.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.gridProSaleMax.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.gridProSaleMax.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.gridProSaleMax.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        Me.gridProSaleMax.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.gridProSaleMax.DisplayLayout.Override.BorderStyleCardArea = Infragistics.Win.UIElementBorderStyle.None
        Me.gridProSaleMax.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.gridProSaleMax.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.gridProSaleMax.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.gridProSaleMax.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Me.gridProSaleMax.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.gridProSaleMax.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.gridProSaleMax.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.gridProSaleMax.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gridProSaleMax.DisplayLayout.Override.FilterRowAppearance = Appearance6
        Me.gridProSaleMax.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.gridProSaleMax.DisplayLayout.Override.FixedRowSortOrder = Infragistics.Win.UltraWinGrid.FixedRowSortOrder.Sorted
        Appearance7.BackColor = System.Drawing.Color.AliceBlue
        Appearance7.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.gridProSaleMax.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.gridProSaleMax.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.gridProSaleMax.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.gridProSaleMax.DisplayLayout.Override.RowSelectorWidth = 24
        Me.gridProSaleMax.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.gridProSaleMax.DisplayLayout.Override.SelectedRowAppearance = Appearance8
        Me.gridProSaleMax.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.gridProSaleMax.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.gridProSaleMax.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridProSaleMax.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.gridProSaleMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridProSaleMax.Location = New System.Drawing.Point(5, 25)
        Me.gridProSaleMax.Name = "gridProSaleMax"
        Me.gridProSaleMax.Size = New System.Drawing.Size(406, 278)
        Me.gridProSaleMax.TabIndex = 17
        '
        'UltraLabel3
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance9
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(5, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(406, 25)
        Me.UltraLabel3.TabIndex = 16
        Me.UltraLabel3.Text = "10 mặt hàng bán nhiều nhất"
        '
        'gridLayoutTop
        '
        Me.gridLayoutTop.Controls.Add(Me.pTop_Left)
        Me.gridLayoutTop.Controls.Add(Me.pTop_Right)
        Me.gridLayoutTop.ExpandToFitHeight = True
        Me.gridLayoutTop.ExpandToFitWidth = True
        GridBagConstraint3.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint3.OriginX = 0
        GridBagConstraint3.OriginY = 0
        Me.gLayoutMain.SetGridBagConstraint(Me.gridLayoutTop, GridBagConstraint3)
        Me.gridLayoutTop.Location = New System.Drawing.Point(0, 0)
        Me.gridLayoutTop.Name = "gridLayoutTop"
        Me.gridLayoutTop.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.gLayoutMain.SetPreferredSize(Me.gridLayoutTop, New System.Drawing.Size(573, 100))
        Me.gridLayoutTop.Size = New System.Drawing.Size(822, 302)
        Me.gridLayoutTop.TabIndex = 0
        '
        'pTop_Left
        '
        Me.pTop_Left.Controls.Add(Me.gridStockMin)
        Me.pTop_Left.Controls.Add(Me.UltraLabel2)
        GridBagConstraint5.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint5.OriginX = 0
        GridBagConstraint5.OriginY = 0
        Me.gridLayoutTop.SetGridBagConstraint(Me.pTop_Left, GridBagConstraint5)
        Me.pTop_Left.Location = New System.Drawing.Point(0, 0)
        Me.pTop_Left.Name = "pTop_Left"
        Me.gridLayoutTop.SetPreferredSize(Me.pTop_Left, New System.Drawing.Size(287, 100))
        Me.pTop_Left.Size = New System.Drawing.Size(411, 297)
        Me.pTop_Left.TabIndex = 1
        '
        'gridStockMin
        '
        Me.gridStockMin.AllowDrop = True
        Appearance11.BackColor = System.Drawing.Color.White
        Me.gridStockMin.DisplayLayout.Appearance = Appearance11
        Me.gridStockMin.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance12
        Me.gridStockMin.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.gridStockMin.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.gridStockMin.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.gridStockMin.DisplayLayout.GroupByBox.Hidden = True
        Me.gridStockMin.DisplayLayout.InterBandSpacing = 10
        Me.gridStockMin.DisplayLayout.MaxColScrollRegions = 1
        Me.gridStockMin.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridStockMin.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Me.gridStockMin.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.gridStockMin.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.gridStockMin.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.gridStockMin.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        Me.gridStockMin.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.gridStockMin.DisplayLayout.Override.BorderStyleCardArea = Infragistics.Win.UIElementBorderStyle.None
        Me.gridStockMin.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.gridStockMin.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.gridStockMin.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.gridStockMin.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Me.gridStockMin.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.gridStockMin.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.gridStockMin.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.gridStockMin.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gridStockMin.DisplayLayout.Override.FilterRowAppearance = Appearance16
        Me.gridStockMin.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.gridStockMin.DisplayLayout.Override.FixedRowSortOrder = Infragistics.Win.UltraWinGrid.FixedRowSortOrder.Sorted
        Appearance17.BackColor = System.Drawing.Color.AliceBlue
        Appearance17.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.gridStockMin.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.gridStockMin.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.gridStockMin.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.gridStockMin.DisplayLayout.Override.RowSelectorWidth = 24
        Me.gridStockMin.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.gridStockMin.DisplayLayout.Override.SelectedRowAppearance = Appearance18
        Me.gridStockMin.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.gridStockMin.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.gridStockMin.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridStockMin.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.gridStockMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridStockMin.Location = New System.Drawing.Point(0, 25)
        Me.gridStockMin.Name = "gridStockMin"
        Me.gridStockMin.Size = New System.Drawing.Size(411, 272)
        Me.gridStockMin.TabIndex = 16
        '
        'UltraLabel2
        '
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.SizeInPoints = 10.0!
        Appearance19.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance19
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(411, 25)
        Me.UltraLabel2.TabIndex = 15
        Me.UltraLabel2.Text = "10 mặt hàng tồn kho ít nhất"
        '
        'pTop_Right
        '
        Me.pTop_Right.Controls.Add(Me.gridStockMax)
        Me.pTop_Right.Controls.Add(Me.UltraLabel1)
        GridBagConstraint6.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint6.OriginX = 1
        GridBagConstraint6.OriginY = 0
        Me.gridLayoutTop.SetGridBagConstraint(Me.pTop_Right, GridBagConstraint6)
        Me.pTop_Right.Location = New System.Drawing.Point(411, 0)
        Me.pTop_Right.Name = "pTop_Right"
        Me.pTop_Right.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.gridLayoutTop.SetPreferredSize(Me.pTop_Right, New System.Drawing.Size(287, 100))
        Me.pTop_Right.Size = New System.Drawing.Size(411, 297)
        Me.pTop_Right.TabIndex = 1
        '
        'gridStockMax
        '
        Me.gridStockMax.AllowDrop = True
        Appearance21.BackColor = System.Drawing.Color.White
        Me.gridStockMax.DisplayLayout.Appearance = Appearance21
        Me.gridStockMax.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance22
        Me.gridStockMax.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.gridStockMax.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.gridStockMax.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.gridStockMax.DisplayLayout.GroupByBox.Hidden = True
        Me.gridStockMax.DisplayLayout.InterBandSpacing = 10
        Me.gridStockMax.DisplayLayout.MaxColScrollRegions = 1
        Me.gridStockMax.DisplayLayout.MaxRowScrollRegions = 1
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridStockMax.DisplayLayout.Override.ActiveCellAppearance = Appearance23
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Me.gridStockMax.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.gridStockMax.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.gridStockMax.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.gridStockMax.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        Me.gridStockMax.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.gridStockMax.DisplayLayout.Override.BorderStyleCardArea = Infragistics.Win.UIElementBorderStyle.None
        Me.gridStockMax.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.gridStockMax.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.gridStockMax.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.gridStockMax.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Me.gridStockMax.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.gridStockMax.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.gridStockMax.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.gridStockMax.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gridStockMax.DisplayLayout.Override.FilterRowAppearance = Appearance26
        Me.gridStockMax.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.gridStockMax.DisplayLayout.Override.FixedRowSortOrder = Infragistics.Win.UltraWinGrid.FixedRowSortOrder.Sorted
        Appearance27.BackColor = System.Drawing.Color.AliceBlue
        Appearance27.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.gridStockMax.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.gridStockMax.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.gridStockMax.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.gridStockMax.DisplayLayout.Override.RowSelectorWidth = 24
        Me.gridStockMax.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.ForeColor = System.Drawing.Color.Black
        Me.gridStockMax.DisplayLayout.Override.SelectedRowAppearance = Appearance28
        Me.gridStockMax.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.gridStockMax.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.gridStockMax.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridStockMax.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.gridStockMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridStockMax.Location = New System.Drawing.Point(5, 25)
        Me.gridStockMax.Name = "gridStockMax"
        Me.gridStockMax.Size = New System.Drawing.Size(406, 272)
        Me.gridStockMax.TabIndex = 17
        '
        'UltraLabel1
        '
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.SizeInPoints = 10.0!
        Appearance29.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance29
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(406, 25)
        Me.UltraLabel1.TabIndex = 16
        Me.UltraLabel1.Text = "10 mặt hàng tồn kho nhiều nhất"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'frmTotal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 605)
        Me.Controls.Add(Me.gLayoutMain)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmTotal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmTotal"
        CType(Me.gLayoutMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gLayoutMain.ResumeLayout(False)
        CType(Me.gridLayoutBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridLayoutBottom.ResumeLayout(False)
        Me.pBottom_Left.ResumeLayout(False)
        CType(Me.gridOrderMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBottom_Right.ResumeLayout(False)
        CType(Me.gridProSaleMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLayoutTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridLayoutTop.ResumeLayout(False)
        Me.pTop_Left.ResumeLayout(False)
        CType(Me.gridStockMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTop_Right.ResumeLayout(False)
        CType(Me.gridStockMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gLayoutMain As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents gridLayoutTop As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents gridLayoutBottom As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents pTop_Left As System.Windows.Forms.Panel
    Friend WithEvents gridStockMin As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pTop_Right As System.Windows.Forms.Panel
    Friend WithEvents gridStockMax As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pBottom_Right As System.Windows.Forms.Panel
    Friend WithEvents gridProSaleMax As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pBottom_Left As System.Windows.Forms.Panel
    Friend WithEvents gridOrderMax As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
