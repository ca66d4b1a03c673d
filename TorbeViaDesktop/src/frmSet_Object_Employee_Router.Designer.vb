<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSet_Object_Employee_Router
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
        Dim UltraLabel1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGroupBox2ContentAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnCloseAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnCloseHotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnClosePressedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnSaveAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnSaveHotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnSavePressedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridBand10_Override_RowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Override_ActiveCellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Override_ActiveRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Override_CardAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Override_FilterRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Override_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Override_RowAlternateAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Override_RowSelectorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridSelect_DisplayLayout_Override_SelectedRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridBand1_Override_RowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Override_ActiveCellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Override_ActiveRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Override_CardAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Override_FilterRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Override_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Override_RowAlternateAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Override_RowSelectorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridObject_DisplayLayout_Override_SelectedRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnRemoveAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnRemoveHotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnRemovePressedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnAddAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnAddHotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnAddPressedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnClose = New Infragistics.Win.Misc.UltraButton()
        Me.btnSave = New Infragistics.Win.Misc.UltraButton()
        Me.cboEmp = New System.Windows.Forms.ComboBox()
        Me.cboRouter = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GridSelect = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.gridObject = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnRemove = New Infragistics.Win.Misc.UltraButton()
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GridSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        UltraLabel1Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        UltraLabel1Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        UltraLabel1Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraLabel1Appearance.FontData.BoldAsString = "True"
        UltraLabel1Appearance.FontData.SizeInPoints = 12.0!
        UltraLabel1Appearance.Image = My.Resources.Resources.dm_KhoHang
        UltraLabel1Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = UltraLabel1Appearance
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(919, 23)
        Me.UltraLabel1.TabIndex = 35
        Me.UltraLabel1.Text = "Gán Tuyến - Khách hàng - Nhân viên"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular
        UltraGroupBox2ContentAreaAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox2.ContentAreaAppearance = UltraGroupBox2ContentAreaAppearance
        Me.UltraGroupBox2.Controls.Add(Me.btnClose)
        Me.UltraGroupBox2.Controls.Add(Me.btnSave)
        Me.UltraGroupBox2.Controls.Add(Me.cboEmp)
        Me.UltraGroupBox2.Controls.Add(Me.cboRouter)
        Me.UltraGroupBox2.Controls.Add(Me.Label2)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopRight
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 23)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(919, 41)
        Me.UltraGroupBox2.TabIndex = 36
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnCloseAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        btnCloseAppearance.BackColor2 = System.Drawing.Color.White
        btnCloseAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        btnCloseAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        btnCloseAppearance.FontData.BoldAsString = "True"
        btnCloseAppearance.ForeColor = System.Drawing.Color.Black
        btnCloseAppearance.Image = My.Resources.Resources.exit1
        Me.btnClose.Appearance = btnCloseAppearance
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnCloseHotTrackAppearance.BackColor = System.Drawing.Color.Yellow
        btnCloseHotTrackAppearance.BackColor2 = System.Drawing.Color.White
        btnCloseHotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnClose.HotTrackAppearance = btnCloseHotTrackAppearance
        Me.btnClose.Location = New System.Drawing.Point(808, 6)
        Me.btnClose.Name = "btnClose"
        btnClosePressedAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        btnClosePressedAppearance.BackColor2 = System.Drawing.Color.White
        btnClosePressedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnClose.PressedAppearance = btnClosePressedAppearance
        Me.btnClose.Size = New System.Drawing.Size(99, 25)
        Me.btnClose.TabIndex = 18
        Me.btnClose.Text = "Thoát(ESC)"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnSaveAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        btnSaveAppearance.BackColor2 = System.Drawing.Color.White
        btnSaveAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        btnSaveAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        btnSaveAppearance.FontData.BoldAsString = "True"
        btnSaveAppearance.ForeColor = System.Drawing.Color.Black
        btnSaveAppearance.Image = My.Resources.Resources.disk_blue
        Me.btnSave.Appearance = btnSaveAppearance
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSaveHotTrackAppearance.BackColor = System.Drawing.Color.Yellow
        btnSaveHotTrackAppearance.BackColor2 = System.Drawing.Color.White
        btnSaveHotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnSave.HotTrackAppearance = btnSaveHotTrackAppearance
        Me.btnSave.Location = New System.Drawing.Point(726, 6)
        Me.btnSave.Name = "btnSave"
        btnSavePressedAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        btnSavePressedAppearance.BackColor2 = System.Drawing.Color.White
        btnSavePressedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnSave.PressedAppearance = btnSavePressedAppearance
        Me.btnSave.Size = New System.Drawing.Size(76, 25)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "Lưu(F2)"
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboEmp
        '
        Me.cboEmp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEmp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmp.FormattingEnabled = True
        Me.cboEmp.Items.AddRange(New Object() {"Tuyến 1", "Tuyến 2", "Tuyến 3", "Tuyến 4", "Tuyến 5", "Tuyến 6", "Tuyến 7"})
        Me.cboEmp.Location = New System.Drawing.Point(342, 6)
        Me.cboEmp.Name = "cboEmp"
        Me.cboEmp.Size = New System.Drawing.Size(207, 21)
        Me.cboEmp.TabIndex = 16
        '
        'cboRouter
        '
        Me.cboRouter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRouter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRouter.FormattingEnabled = True
        Me.cboRouter.Items.AddRange(New Object() {"Tuyến 1", "Tuyến 2", "Tuyến 3", "Tuyến 4", "Tuyến 5", "Tuyến 6", "Tuyến 7", "--Tất cả ---"})
        Me.cboRouter.Location = New System.Drawing.Point(598, 6)
        Me.cboRouter.Name = "cboRouter"
        Me.cboRouter.Size = New System.Drawing.Size(122, 21)
        Me.cboRouter.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(554, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tuyến"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(277, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nhân viên"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridSelect
        '
        GridSelect_DisplayLayout_Appearance.BackColor = System.Drawing.Color.White
        Me.GridSelect.DisplayLayout.Appearance = GridSelect_DisplayLayout_Appearance
        UltraGridBand10.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand10.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand10_Override_RowAppearance.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand10.Override.RowAppearance = UltraGridBand10_Override_RowAppearance
        Me.GridSelect.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.GridSelect.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridSelect.DisplayLayout.GroupByBox.Hidden = True
        Me.GridSelect.DisplayLayout.InterBandSpacing = 10
        Me.GridSelect.DisplayLayout.MaxColScrollRegions = 1
        Me.GridSelect.DisplayLayout.MaxRowScrollRegions = 1
        GridSelect_DisplayLayout_Override_ActiveCellAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        GridSelect_DisplayLayout_Override_ActiveCellAppearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridSelect.DisplayLayout.Override.ActiveCellAppearance = GridSelect_DisplayLayout_Override_ActiveCellAppearance
        GridSelect_DisplayLayout_Override_ActiveRowAppearance.BackColor = System.Drawing.Color.RoyalBlue
        GridSelect_DisplayLayout_Override_ActiveRowAppearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        GridSelect_DisplayLayout_Override_ActiveRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        GridSelect_DisplayLayout_Override_ActiveRowAppearance.FontData.BoldAsString = "True"
        GridSelect_DisplayLayout_Override_ActiveRowAppearance.ForeColor = System.Drawing.Color.White
        Me.GridSelect.DisplayLayout.Override.ActiveRowAppearance = GridSelect_DisplayLayout_Override_ActiveRowAppearance
        Me.GridSelect.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridSelect.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridSelect.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        GridSelect_DisplayLayout_Override_CardAreaAppearance.BackColor = System.Drawing.Color.Transparent
        Me.GridSelect.DisplayLayout.Override.CardAreaAppearance = GridSelect_DisplayLayout_Override_CardAreaAppearance
        Me.GridSelect.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridSelect.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridSelect.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridSelect.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        GridSelect_DisplayLayout_Override_FilterRowAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridSelect.DisplayLayout.Override.FilterRowAppearance = GridSelect_DisplayLayout_Override_FilterRowAppearance
        Me.GridSelect.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        GridSelect_DisplayLayout_Override_HeaderAppearance.BackColor = System.Drawing.Color.AliceBlue
        GridSelect_DisplayLayout_Override_HeaderAppearance.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        GridSelect_DisplayLayout_Override_HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        GridSelect_DisplayLayout_Override_HeaderAppearance.FontData.BoldAsString = "True"
        GridSelect_DisplayLayout_Override_HeaderAppearance.TextHAlignAsString = "Left"
        GridSelect_DisplayLayout_Override_HeaderAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridSelect.DisplayLayout.Override.HeaderAppearance = GridSelect_DisplayLayout_Override_HeaderAppearance
        Me.GridSelect.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        GridSelect_DisplayLayout_Override_RowAlternateAppearance.BackColor = System.Drawing.Color.AliceBlue
        Me.GridSelect.DisplayLayout.Override.RowAlternateAppearance = GridSelect_DisplayLayout_Override_RowAlternateAppearance
        GridSelect_DisplayLayout_Override_RowSelectorAppearance.BackColor = System.Drawing.Color.AliceBlue
        GridSelect_DisplayLayout_Override_RowSelectorAppearance.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        GridSelect_DisplayLayout_Override_RowSelectorAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridSelect.DisplayLayout.Override.RowSelectorAppearance = GridSelect_DisplayLayout_Override_RowSelectorAppearance
        Me.GridSelect.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridSelect.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridSelect.DisplayLayout.Override.RowSpacingBefore = 0
        GridSelect_DisplayLayout_Override_SelectedRowAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        GridSelect_DisplayLayout_Override_SelectedRowAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        GridSelect_DisplayLayout_Override_SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        GridSelect_DisplayLayout_Override_SelectedRowAppearance.ForeColor = System.Drawing.Color.Black
        Me.GridSelect.DisplayLayout.Override.SelectedRowAppearance = GridSelect_DisplayLayout_Override_SelectedRowAppearance
        Me.GridSelect.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridSelect.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridSelect.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridSelect.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSelect.Location = New System.Drawing.Point(401, 64)
        Me.GridSelect.Name = "GridSelect"
        Me.GridSelect.Size = New System.Drawing.Size(518, 431)
        Me.GridSelect.TabIndex = 37
        '
        'gridObject
        '
        gridObject_DisplayLayout_Appearance.BackColor = System.Drawing.Color.White
        Me.gridObject.DisplayLayout.Appearance = gridObject_DisplayLayout_Appearance
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1_Override_RowAppearance.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = UltraGridBand1_Override_RowAppearance
        Me.gridObject.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.gridObject.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.gridObject.DisplayLayout.GroupByBox.Hidden = True
        Me.gridObject.DisplayLayout.InterBandSpacing = 10
        Me.gridObject.DisplayLayout.MaxColScrollRegions = 1
        Me.gridObject.DisplayLayout.MaxRowScrollRegions = 1
        gridObject_DisplayLayout_Override_ActiveCellAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        gridObject_DisplayLayout_Override_ActiveCellAppearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridObject.DisplayLayout.Override.ActiveCellAppearance = gridObject_DisplayLayout_Override_ActiveCellAppearance
        gridObject_DisplayLayout_Override_ActiveRowAppearance.BackColor = System.Drawing.Color.RoyalBlue
        gridObject_DisplayLayout_Override_ActiveRowAppearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        gridObject_DisplayLayout_Override_ActiveRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        gridObject_DisplayLayout_Override_ActiveRowAppearance.FontData.BoldAsString = "True"
        gridObject_DisplayLayout_Override_ActiveRowAppearance.ForeColor = System.Drawing.Color.White
        Me.gridObject.DisplayLayout.Override.ActiveRowAppearance = gridObject_DisplayLayout_Override_ActiveRowAppearance
        Me.gridObject.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.gridObject.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.gridObject.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        gridObject_DisplayLayout_Override_CardAreaAppearance.BackColor = System.Drawing.Color.Transparent
        Me.gridObject.DisplayLayout.Override.CardAreaAppearance = gridObject_DisplayLayout_Override_CardAreaAppearance
        Me.gridObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.gridObject.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.gridObject.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.gridObject.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        gridObject_DisplayLayout_Override_FilterRowAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gridObject.DisplayLayout.Override.FilterRowAppearance = gridObject_DisplayLayout_Override_FilterRowAppearance
        Me.gridObject.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        gridObject_DisplayLayout_Override_HeaderAppearance.BackColor = System.Drawing.Color.AliceBlue
        gridObject_DisplayLayout_Override_HeaderAppearance.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        gridObject_DisplayLayout_Override_HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        gridObject_DisplayLayout_Override_HeaderAppearance.FontData.BoldAsString = "True"
        gridObject_DisplayLayout_Override_HeaderAppearance.TextHAlignAsString = "Left"
        gridObject_DisplayLayout_Override_HeaderAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.gridObject.DisplayLayout.Override.HeaderAppearance = gridObject_DisplayLayout_Override_HeaderAppearance
        Me.gridObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        gridObject_DisplayLayout_Override_RowAlternateAppearance.BackColor = System.Drawing.Color.AliceBlue
        Me.gridObject.DisplayLayout.Override.RowAlternateAppearance = gridObject_DisplayLayout_Override_RowAlternateAppearance
        gridObject_DisplayLayout_Override_RowSelectorAppearance.BackColor = System.Drawing.Color.AliceBlue
        gridObject_DisplayLayout_Override_RowSelectorAppearance.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        gridObject_DisplayLayout_Override_RowSelectorAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gridObject.DisplayLayout.Override.RowSelectorAppearance = gridObject_DisplayLayout_Override_RowSelectorAppearance
        Me.gridObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.gridObject.DisplayLayout.Override.RowSelectorWidth = 24
        Me.gridObject.DisplayLayout.Override.RowSpacingBefore = 0
        gridObject_DisplayLayout_Override_SelectedRowAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        gridObject_DisplayLayout_Override_SelectedRowAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        gridObject_DisplayLayout_Override_SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        gridObject_DisplayLayout_Override_SelectedRowAppearance.ForeColor = System.Drawing.Color.Black
        Me.gridObject.DisplayLayout.Override.SelectedRowAppearance = gridObject_DisplayLayout_Override_SelectedRowAppearance
        Me.gridObject.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.gridObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.gridObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.gridObject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridObject.Location = New System.Drawing.Point(0, 0)
        Me.gridObject.Name = "gridObject"
        Me.gridObject.Size = New System.Drawing.Size(338, 431)
        Me.gridObject.TabIndex = 38
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gridObject)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 431)
        Me.Panel1.TabIndex = 39
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnRemove)
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(338, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(60, 431)
        Me.Panel2.TabIndex = 39
        '
        'btnRemove
        '
        btnRemoveAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        btnRemoveAppearance.BackColor2 = System.Drawing.Color.White
        btnRemoveAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        btnRemoveAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        btnRemoveAppearance.FontData.BoldAsString = "True"
        btnRemoveAppearance.FontData.SizeInPoints = 15.0!
        btnRemoveAppearance.ForeColor = System.Drawing.Color.Black
        Me.btnRemove.Appearance = btnRemoveAppearance
        Me.btnRemove.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnRemoveHotTrackAppearance.BackColor = System.Drawing.Color.Yellow
        btnRemoveHotTrackAppearance.BackColor2 = System.Drawing.Color.White
        btnRemoveHotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnRemove.HotTrackAppearance = btnRemoveHotTrackAppearance
        Me.btnRemove.Location = New System.Drawing.Point(6, 205)
        Me.btnRemove.Name = "btnRemove"
        btnRemovePressedAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        btnRemovePressedAppearance.BackColor2 = System.Drawing.Color.White
        btnRemovePressedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnRemove.PressedAppearance = btnRemovePressedAppearance
        Me.btnRemove.Size = New System.Drawing.Size(48, 43)
        Me.btnRemove.TabIndex = 18
        Me.btnRemove.Text = "<"
        Me.btnRemove.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRemove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnAdd
        '
        btnAddAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        btnAddAppearance.BackColor2 = System.Drawing.Color.White
        btnAddAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        btnAddAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        btnAddAppearance.FontData.BoldAsString = "True"
        btnAddAppearance.FontData.SizeInPoints = 15.0!
        btnAddAppearance.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Appearance = btnAddAppearance
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAddHotTrackAppearance.BackColor = System.Drawing.Color.Yellow
        btnAddHotTrackAppearance.BackColor2 = System.Drawing.Color.White
        btnAddHotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.btnAdd.HotTrackAppearance = btnAddHotTrackAppearance
        Me.btnAdd.Location = New System.Drawing.Point(6, 98)
        Me.btnAdd.Name = "btnAdd"
        btnAddPressedAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        btnAddPressedAppearance.BackColor2 = System.Drawing.Color.White
        btnAddPressedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnAdd.PressedAppearance = btnAddPressedAppearance
        Me.btnAdd.Size = New System.Drawing.Size(48, 43)
        Me.btnAdd.TabIndex = 18
        Me.btnAdd.Text = ">"
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(398, 64)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 431)
        Me.Splitter1.TabIndex = 40
        Me.Splitter1.TabStop = False
        '
        'frmSet_Object_Employee_Router
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 495)
        Me.Controls.Add(Me.GridSelect)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmSet_Object_Employee_Router"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSet_Object_Employee_Router"
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.GridSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboEmp As System.Windows.Forms.ComboBox
    Friend WithEvents cboRouter As System.Windows.Forms.ComboBox
    Friend WithEvents GridSelect As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents gridObject As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents btnRemove As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
End Class
