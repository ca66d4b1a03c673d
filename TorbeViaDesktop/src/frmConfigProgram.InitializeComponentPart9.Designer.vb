Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigProgram))
        Dim Appearance333 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance335 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance351 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand97 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance343 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance344 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance347 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance348 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance349 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance350 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance571 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance585 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance724 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance655 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand98 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance586 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance591 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance594 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance595 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance630 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance631 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance636 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance637 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance640 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance641 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance723 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance726 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance568 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance569 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance576 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance577 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance575 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance652 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand101 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance653 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance593 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance596 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance597 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance598 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance648 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance649 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance650 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance651 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance654 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance657 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance333.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance333.BackColor2 = System.Drawing.Color.White
        Appearance333.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance333.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance333.FontData.BoldAsString = "True"
        Appearance333.ForeColor = System.Drawing.Color.Black
        Appearance333.Image = CType(resources.GetObject("Appearance333.Image"), Object)
        Appearance333.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance333.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnChoose.Appearance = Appearance333
        Me.btnChoose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.btnChoose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance334.BackColor = System.Drawing.Color.Yellow
        Appearance334.BackColor2 = System.Drawing.Color.White
        Appearance334.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnChoose.HotTrackAppearance = Appearance334
        Me.btnChoose.Location = New System.Drawing.Point(295, 55)
        Me.btnChoose.Name = "btnChoose"
        Appearance335.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance335.BackColor2 = System.Drawing.Color.White
        Appearance335.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnChoose.PressedAppearance = Appearance335
        Me.btnChoose.Size = New System.Drawing.Size(32, 42)
        Me.btnChoose.TabIndex = 28
        Me.btnChoose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnChoose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance351.BackColor = System.Drawing.Color.White
        Me.GridPrintBar.DisplayLayout.Appearance = Appearance351
        Me.GridPrintBar.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand97.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand97.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance343.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand97.Override.RowAppearance = Appearance343
        Me.GridPrintBar.DisplayLayout.BandsSerializer.Add(UltraGridBand97)
        Me.GridPrintBar.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridPrintBar.DisplayLayout.GroupByBox.Hidden = True
        Me.GridPrintBar.DisplayLayout.InterBandSpacing = 10
        Me.GridPrintBar.DisplayLayout.MaxColScrollRegions = 1
        Me.GridPrintBar.DisplayLayout.MaxRowScrollRegions = 1
        Appearance344.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridPrintBar.DisplayLayout.Override.ActiveCellAppearance = Appearance344
        Appearance345.BackColor = System.Drawing.Color.RoyalBlue
        Appearance345.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance345.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance345.FontData.BoldAsString = "True"
        Appearance345.ForeColor = System.Drawing.Color.White
        Me.GridPrintBar.DisplayLayout.Override.ActiveRowAppearance = Appearance345
        Me.GridPrintBar.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridPrintBar.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridPrintBar.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance346.BackColor = System.Drawing.Color.Transparent
        Me.GridPrintBar.DisplayLayout.Override.CardAreaAppearance = Appearance346
        Me.GridPrintBar.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance347.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPrintBar.DisplayLayout.Override.FilterCellAppearanceActive = Appearance347
        Me.GridPrintBar.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridPrintBar.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridPrintBar.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance348.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPrintBar.DisplayLayout.Override.FilterRowAppearance = Appearance348
        Me.GridPrintBar.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance349.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance349.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance349.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance349.FontData.BoldAsString = "True"
        Appearance349.TextHAlignAsString = "Left"
        Appearance349.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridPrintBar.DisplayLayout.Override.HeaderAppearance = Appearance349
        Me.GridPrintBar.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance350.BackColor = System.Drawing.Color.AliceBlue
        Me.GridPrintBar.DisplayLayout.Override.RowAlternateAppearance = Appearance350
        Appearance571.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance571.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance571.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridPrintBar.DisplayLayout.Override.RowSelectorAppearance = Appearance571
        Me.GridPrintBar.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridPrintBar.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridPrintBar.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance585.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance585.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance585.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance585.ForeColor = System.Drawing.Color.Black
        Me.GridPrintBar.DisplayLayout.Override.SelectedRowAppearance = Appearance585
        Me.GridPrintBar.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dash
        Me.GridPrintBar.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridPrintBar.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridPrintBar.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridPrintBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPrintBar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrintBar.Location = New System.Drawing.Point(331, 15)
        Me.GridPrintBar.Name = "GridPrintBar"
        Me.GridPrintBar.Size = New System.Drawing.Size(294, 216)
        Me.GridPrintBar.TabIndex = 3
        Appearance724.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance724.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance724.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance724.FontData.BoldAsString = "True"
        Appearance724.FontData.SizeInPoints = 14.0!
        Appearance724.TextHAlignAsString = "Left"
        Appearance724.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance724
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(291, 15)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(40, 216)
        Me.lblTitle.TabIndex = 2
        Appearance655.BackColor = System.Drawing.Color.White
        Me.GridColBar.DisplayLayout.Appearance = Appearance655
        Me.GridColBar.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand98.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand98.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance586.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand98.Override.RowAppearance = Appearance586
        Me.GridColBar.DisplayLayout.BandsSerializer.Add(UltraGridBand98)
        Me.GridColBar.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridColBar.DisplayLayout.GroupByBox.Hidden = True
        Me.GridColBar.DisplayLayout.InterBandSpacing = 10
        Me.GridColBar.DisplayLayout.MaxColScrollRegions = 1
        Me.GridColBar.DisplayLayout.MaxRowScrollRegions = 1
        Appearance591.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridColBar.DisplayLayout.Override.ActiveCellAppearance = Appearance591
        Appearance594.BackColor = System.Drawing.Color.RoyalBlue
        Appearance594.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance594.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance594.FontData.BoldAsString = "True"
        Appearance594.ForeColor = System.Drawing.Color.White
        Me.GridColBar.DisplayLayout.Override.ActiveRowAppearance = Appearance594
        Me.GridColBar.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridColBar.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridColBar.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridColBar.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance595.BackColor = System.Drawing.Color.Transparent
        Me.GridColBar.DisplayLayout.Override.CardAreaAppearance = Appearance595
        Me.GridColBar.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance630.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColBar.DisplayLayout.Override.FilterCellAppearanceActive = Appearance630
        Me.GridColBar.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridColBar.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridColBar.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance631.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColBar.DisplayLayout.Override.FilterRowAppearance = Appearance631
        Me.GridColBar.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance636.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance636.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance636.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance636.FontData.BoldAsString = "True"
        Appearance636.TextHAlignAsString = "Left"
        Appearance636.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridColBar.DisplayLayout.Override.HeaderAppearance = Appearance636
        Me.GridColBar.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance637.BackColor = System.Drawing.Color.AliceBlue
        Me.GridColBar.DisplayLayout.Override.RowAlternateAppearance = Appearance637
        Appearance640.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance640.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance640.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridColBar.DisplayLayout.Override.RowSelectorAppearance = Appearance640
        Me.GridColBar.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridColBar.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridColBar.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance641.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance641.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance641.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance641.ForeColor = System.Drawing.Color.Black
        Me.GridColBar.DisplayLayout.Override.SelectedRowAppearance = Appearance641
        Me.GridColBar.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dash
        Me.GridColBar.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridColBar.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridColBar.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridColBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridColBar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColBar.Location = New System.Drawing.Point(2, 15)
        Me.GridColBar.Name = "GridColBar"
        Me.GridColBar.Size = New System.Drawing.Size(289, 216)
        Me.GridColBar.TabIndex = 1
        Appearance221.BackColor = System.Drawing.Color.Transparent
        Appearance221.BorderColor = System.Drawing.Color.Transparent
        Me.groupDDiscount.Appearance = Appearance221
        Me.groupDDiscount.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Appearance222.BorderColor = System.Drawing.Color.Blue
        Me.groupDDiscount.ContentAreaAppearance = Appearance222
        Me.groupDDiscount.Controls.Add(Me.cboEProgressive)
        Me.groupDDiscount.Controls.Add(Me.cboEDiscount)
        Me.groupDDiscount.Controls.Add(Me.UltraLabel4)
        Me.groupDDiscount.Controls.Add(Me.UltraLabel2)
        Me.groupDDiscount.Location = New System.Drawing.Point(3, 146)
        Me.groupDDiscount.Name = "groupDDiscount"
        Me.groupDDiscount.Size = New System.Drawing.Size(627, 66)
        Me.groupDDiscount.TabIndex = 0
        Me.groupDDiscount.Text = "Chiết khấu cho nhân viên"
        Me.groupDDiscount.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'cboEProgressive
        '
        Me.cboEProgressive.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboEProgressive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem28.DataValue = "ValueListItem1"
        ValueListItem28.DisplayText = "Doanh số"
        ValueListItem29.DataValue = "ValueListItem0"
        ValueListItem29.DisplayText = "Lũy tiến"
        Me.cboEProgressive.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem28, ValueListItem29})
        Me.cboEProgressive.Location = New System.Drawing.Point(290, 30)
        Me.cboEProgressive.Name = "cboEProgressive"
        Me.cboEProgressive.Size = New System.Drawing.Size(145, 22)
        Me.cboEProgressive.SyncWithCurrencyManager = False
        Me.cboEProgressive.TabIndex = 15
        '
        'cboEDiscount
        '
        Me.cboEDiscount.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboEDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem30.DataValue = "ValueListItem1"
        ValueListItem30.DisplayText = "Doanh số"
        ValueListItem31.DataValue = "ValueListItem0"
        ValueListItem31.DisplayText = "Số lượng"
        Me.cboEDiscount.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem30, ValueListItem31})
        Me.cboEDiscount.Location = New System.Drawing.Point(576, 30)
        Me.cboEDiscount.Name = "cboEDiscount"
        Me.cboEDiscount.Size = New System.Drawing.Size(46, 22)
        Me.cboEDiscount.SyncWithCurrencyManager = False
        Me.cboEDiscount.TabIndex = 15
        Me.cboEDiscount.Visible = False
        '
        'UltraLabel4
        '
        Appearance723.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance723
        Me.UltraLabel4.Location = New System.Drawing.Point(55, 27)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(221, 23)
        Me.UltraLabel4.TabIndex = 14
        Me.UltraLabel4.Text = "Cách tính chiết khấu cho nhân viên theo "
        '
        'UltraLabel2
        '
        Appearance726.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance726
        Me.UltraLabel2.Location = New System.Drawing.Point(472, 30)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(98, 23)
        Me.UltraLabel2.TabIndex = 14
        Me.UltraLabel2.Text = "Giá trị Định mức chiết khấu cho nhân  viên là"
        Me.UltraLabel2.Visible = False
        '
        'UltraGroupBox10
        '
        Appearance123.BackColor = System.Drawing.Color.Transparent
        Appearance123.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox10.Appearance = Appearance123
        Me.UltraGroupBox10.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Appearance129.BorderColor = System.Drawing.Color.Blue
        Me.UltraGroupBox10.ContentAreaAppearance = Appearance129
        Me.UltraGroupBox10.Controls.Add(Me.Label38)
        Me.UltraGroupBox10.Controls.Add(Me.chkShowlogo)
        Me.UltraGroupBox10.Controls.Add(Me.txtCountprint)
        Me.UltraGroupBox10.Controls.Add(Me.chkShowEmailWeb)
        Me.UltraGroupBox10.Controls.Add(Me.chkShowPhoneFax)
        Me.UltraGroupBox10.Controls.Add(Me.chkShowAddress)
        Me.UltraGroupBox10.Controls.Add(Me.ChkShowName)
        Me.UltraGroupBox10.Location = New System.Drawing.Point(3, 12)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(627, 128)
        Me.UltraGroupBox10.TabIndex = 0
        Me.UltraGroupBox10.Text = "Thông tin hiển thị trong báo cáo - số lượng in chứng từ"
        Me.UltraGroupBox10.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(27, 98)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(107, 13)
        Me.Label38.TabIndex = 20
        Me.Label38.Text = "Số lượng in chứng từ"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowlogo
        '
        Me.chkShowlogo.Location = New System.Drawing.Point(27, 39)
        Me.chkShowlogo.Name = "chkShowlogo"
        Me.chkShowlogo.Size = New System.Drawing.Size(111, 19)
        Me.chkShowlogo.TabIndex = 9
        Me.chkShowlogo.Text = "Hiển thị Logo"
        '
        'txtCountprint
        '
        Me.txtCountprint.Location = New System.Drawing.Point(140, 94)
        Me.txtCountprint.MaxValue = 9
        Me.txtCountprint.MinValue = 1
        Me.txtCountprint.Name = "txtCountprint"
        Me.txtCountprint.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCountprint.Size = New System.Drawing.Size(64, 22)
        Me.txtCountprint.TabIndex = 19
        Me.txtCountprint.Value = 1
        '
        'chkShowEmailWeb
        '
        Me.chkShowEmailWeb.Location = New System.Drawing.Point(216, 64)
        Me.chkShowEmailWeb.Name = "chkShowEmailWeb"
        Me.chkShowEmailWeb.Size = New System.Drawing.Size(153, 19)
        Me.chkShowEmailWeb.TabIndex = 8
        Me.chkShowEmailWeb.Text = "Hiển thị Email - Website"
        '
        'chkShowPhoneFax
        '
        Me.chkShowPhoneFax.Location = New System.Drawing.Point(27, 64)
        Me.chkShowPhoneFax.Name = "chkShowPhoneFax"
        Me.chkShowPhoneFax.Size = New System.Drawing.Size(177, 19)
        Me.chkShowPhoneFax.TabIndex = 7
        Me.chkShowPhoneFax.Text = "Hiển thị số điện thoại - số Fax"
        '
        'chkShowAddress
        '
        Me.chkShowAddress.Location = New System.Drawing.Point(435, 39)
        Me.chkShowAddress.Name = "chkShowAddress"
        Me.chkShowAddress.Size = New System.Drawing.Size(122, 19)
        Me.chkShowAddress.TabIndex = 6
        Me.chkShowAddress.Text = "Hiển thị địa chỉ"
        '
        'ChkShowName
        '
        Me.ChkShowName.Location = New System.Drawing.Point(216, 39)
        Me.ChkShowName.Name = "ChkShowName"
        Me.ChkShowName.Size = New System.Drawing.Size(122, 19)
        Me.ChkShowName.TabIndex = 5
        Me.ChkShowName.Text = "Hiển thị tên công ty"
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(896, 542)
        '
        'UltraGroupBox5
        '
        Appearance568.BackColor = System.Drawing.Color.Transparent
        Appearance568.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance568
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Appearance569.BorderColor = System.Drawing.Color.Blue
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance569
        Me.UltraGroupBox5.Controls.Add(Me.nudTimeDownloadHQ)
        Me.UltraGroupBox5.Controls.Add(Me.Label43)
        Me.UltraGroupBox5.Controls.Add(Me.Label42)
        Me.UltraGroupBox5.Controls.Add(Me.UltraButton2)
        Me.UltraGroupBox5.Controls.Add(Me.txtURLHQ)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox5.Controls.Add(Me.txtStoreID)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(6, 14)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(745, 144)
        Me.UltraGroupBox5.TabIndex = 1
        Me.UltraGroupBox5.Text = "Thông tin cấu hình"
        Me.UltraGroupBox5.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'nudTimeDownloadHQ
        '
        Me.nudTimeDownloadHQ.Location = New System.Drawing.Point(219, 102)
        Me.nudTimeDownloadHQ.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudTimeDownloadHQ.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTimeDownloadHQ.Name = "nudTimeDownloadHQ"
        Me.nudTimeDownloadHQ.Size = New System.Drawing.Size(49, 21)
        Me.nudTimeDownloadHQ.TabIndex = 31
        Me.nudTimeDownloadHQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTimeDownloadHQ.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(272, 105)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(29, 13)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "phút"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(14, 104)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(187, 13)
        Me.Label42.TabIndex = 29
        Me.Label42.Text = "Thời gian thông báo DownLoad từ HQ"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton2
        '
        Appearance576.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance576.BackColor2 = System.Drawing.Color.White
        Appearance576.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance576.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance576.FontData.BoldAsString = "True"
        Appearance576.ForeColor = System.Drawing.Color.Black
        Me.UltraButton2.Appearance = Appearance576
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.UltraButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance577.BackColor = System.Drawing.Color.Yellow
        Appearance577.BackColor2 = System.Drawing.Color.White
        Appearance577.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.UltraButton2.HotTrackAppearance = Appearance577
        Me.UltraButton2.Location = New System.Drawing.Point(433, 43)
        Me.UltraButton2.Name = "UltraButton2"
        Appearance575.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance575.BackColor2 = System.Drawing.Color.White
        Appearance575.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraButton2.PressedAppearance = Appearance575
        Me.UltraButton2.Size = New System.Drawing.Size(69, 25)
        Me.UltraButton2.TabIndex = 28
        Me.UltraButton2.Text = "Kiểm tra"
        Me.UltraButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtURLHQ
        '
        Me.txtURLHQ.Location = New System.Drawing.Point(124, 74)
        Me.txtURLHQ.Name = "txtURLHQ"
        Me.txtURLHQ.Size = New System.Drawing.Size(418, 22)
        Me.txtURLHQ.TabIndex = 4
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(17, 77)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(61, 14)
        Me.UltraLabel6.TabIndex = 3
        Me.UltraLabel6.Text = "URL HQ"
        '
        'txtStoreID
        '
        Me.txtStoreID.Location = New System.Drawing.Point(124, 46)
        Me.txtStoreID.Name = "txtStoreID"
        Me.txtStoreID.Size = New System.Drawing.Size(274, 22)
        Me.txtStoreID.TabIndex = 2
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(17, 48)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(101, 21)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.Text = "Mã doanh nghiệp"
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Controls.Add(Me.GridConfigReport)
        Me.UltraTabPageControl20.Controls.Add(Me.UltraGroupBox13)
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(896, 542)
        '
        'GridConfigReport
        '
        Appearance652.BackColor = System.Drawing.Color.White
        Me.GridConfigReport.DisplayLayout.Appearance = Appearance652
        Me.GridConfigReport.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand101.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand101.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance653.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand101.Override.RowAppearance = Appearance653
        Me.GridConfigReport.DisplayLayout.BandsSerializer.Add(UltraGridBand101)
        Me.GridConfigReport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridConfigReport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridConfigReport.DisplayLayout.InterBandSpacing = 10
        Me.GridConfigReport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridConfigReport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance593.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance593.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridConfigReport.DisplayLayout.Override.ActiveCellAppearance = Appearance593
        Appearance596.BackColor = System.Drawing.Color.RoyalBlue
        Appearance596.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance596.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance596.FontData.BoldAsString = "True"
        Appearance596.ForeColor = System.Drawing.Color.White
        Me.GridConfigReport.DisplayLayout.Override.ActiveRowAppearance = Appearance596
        Me.GridConfigReport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridConfigReport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridConfigReport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance597.BackColor = System.Drawing.Color.Transparent
        Me.GridConfigReport.DisplayLayout.Override.CardAreaAppearance = Appearance597
        Me.GridConfigReport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridConfigReport.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridConfigReport.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridConfigReport.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridConfigReport.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance598.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridConfigReport.DisplayLayout.Override.FilterRowAppearance = Appearance598
        Me.GridConfigReport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance648.BackColor = System.Drawing.Color.AliceBlue
        Appearance648.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance648.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance648.FontData.BoldAsString = "True"
        Appearance648.TextHAlignAsString = "Left"
        Appearance648.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridConfigReport.DisplayLayout.Override.HeaderAppearance = Appearance648
        Me.GridConfigReport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance649.BackColor = System.Drawing.Color.White
        Me.GridConfigReport.DisplayLayout.Override.RowAlternateAppearance = Appearance649
        Appearance650.BackColor = System.Drawing.Color.AliceBlue
        Appearance650.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance650.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridConfigReport.DisplayLayout.Override.RowSelectorAppearance = Appearance650
        Me.GridConfigReport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridConfigReport.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridConfigReport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance651.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance651.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance651.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance651.ForeColor = System.Drawing.Color.Black
        Me.GridConfigReport.DisplayLayout.Override.SelectedRowAppearance = Appearance651
        Me.GridConfigReport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dash
        Me.GridConfigReport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridConfigReport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridConfigReport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridConfigReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridConfigReport.Location = New System.Drawing.Point(10, 201)
        Me.GridConfigReport.Name = "GridConfigReport"
        Me.GridConfigReport.Size = New System.Drawing.Size(741, 227)
        Me.GridConfigReport.TabIndex = 2
        '
        'UltraGroupBox13
        '
        Appearance654.BackColor = System.Drawing.Color.Transparent
        Appearance654.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox13.Appearance = Appearance654
        Me.UltraGroupBox13.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Appearance657.BorderColor = System.Drawing.Color.Blue
        Me.UltraGroupBox13.ContentAreaAppearance = Appearance657
        Me.UltraGroupBox13.Controls.Add(Me.TaxPro)
        Me.UltraGroupBox13.Controls.Add(Me.txtRow)
        Me.UltraGroupBox13.Controls.Add(Me.Label49)
        Me.UltraGroupBox13.Controls.Add(Me.txtVATDefault)
        Me.UltraGroupBox13.Controls.Add(Me.Label48)
        Me.UltraGroupBox13.Controls.Add(Me.bntCreateForm)
        Me.UltraGroupBox13.Controls.Add(Me.btnViewPrint)
        Me.UltraGroupBox13.Controls.Add(Me.ChView)
        Me.UltraGroupBox13.Controls.Add(Me.txtQtyPrint)
        Me.UltraGroupBox13.Controls.Add(Me.lblQtyPrint)
        Me.UltraGroupBox13.Controls.Add(Me.chkChooseType)
        Me.UltraGroupBox13.Controls.Add(Me.Label47)
        Me.UltraGroupBox13.Controls.Add(Me.txtItem)
        Me.UltraGroupBox13.Controls.Add(Me.txtnChar)
        Me.UltraGroupBox13.Controls.Add(Me.ChIsTax)
        Me.UltraGroupBox13.Controls.Add(Me.Label45)
        Me.UltraGroupBox13.Controls.Add(Me.txtSymbol)
        Me.UltraGroupBox13.Controls.Add(Me.Label46)
        Me.UltraGroupBox13.Location = New System.Drawing.Point(10, 18)
        Me.UltraGroupBox13.Name = "UltraGroupBox13"
        Me.UltraGroupBox13.Size = New System.Drawing.Size(741, 177)
        Me.UltraGroupBox13.TabIndex = 0
        Me.UltraGroupBox13.Text = "Thông tin cấu hình"
        Me.UltraGroupBox13.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'TaxPro
        '
        Me.TaxPro.AutoSize = True
        Me.TaxPro.Location = New System.Drawing.Point(250, 148)
        Me.TaxPro.Name = "TaxPro"
        Me.TaxPro.Size = New System.Drawing.Size(220, 17)
        Me.TaxPro.TabIndex = 35
        Me.TaxPro.Text = "Thuế suất theo hàng hóa/ Tổng hóa đơn"
        Me.TaxPro.UseVisualStyleBackColor = True
        '
        'txtRow
        '
        Me.txtRow.Location = New System.Drawing.Point(125, 100)
        Me.txtRow.MaxLength = 50
        Me.txtRow.Name = "txtRow"
        Me.txtRow.Size = New System.Drawing.Size(100, 21)
        Me.txtRow.TabIndex = 34
        Me.txtRow.Text = "13"
        Me.txtRow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(18, 103)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(87, 13)
        Me.Label49.TabIndex = 33
        Me.Label49.Text = "Số dòng trên HĐ"
        '
        'txtVATDefault
        '
        Me.txtVATDefault.Location = New System.Drawing.Point(125, 74)
        Me.txtVATDefault.MaxLength = 50
        Me.txtVATDefault.Name = "txtVATDefault"
        Me.txtVATDefault.Size = New System.Drawing.Size(100, 21)
        Me.txtVATDefault.TabIndex = 32
        Me.txtVATDefault.Text = "10"
        Me.txtVATDefault.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(18, 77)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(82, 13)
        Me.Label48.TabIndex = 31
        Me.Label48.Text = "Thuế suất(VAT)"
    End Sub

End Class
