Partial Class FrmNewObject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("uMenu")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popStask")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("nhantinchucmung")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popStask")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnQuote")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseOrder")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnOrder")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImportReturns")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnIncome")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseImport")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImport")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnOrderReturns")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnOutcome")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnQuote")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseOrder")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnOrder")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImportReturns")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnIncome")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseImport")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImport")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnOrderReturns")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnOutcome")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("nhantinchucmung")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance51.BorderColor = System.Drawing.Color.SteelBlue
        UltraGridBand6.Override.RowAppearance = Appearance51
        Me.GridAddress.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridAddress.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridAddress.DisplayLayout.GroupByBox.Hidden = True
        Me.GridAddress.DisplayLayout.InterBandSpacing = 10
        Me.GridAddress.DisplayLayout.MaxColScrollRegions = 1
        Me.GridAddress.DisplayLayout.MaxRowScrollRegions = 1
        Appearance52.BackColor = System.Drawing.Color.RoyalBlue
        Appearance52.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.White
        Me.GridAddress.DisplayLayout.Override.ActiveRowAppearance = Appearance52
        Me.GridAddress.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.GridAddress.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridAddress.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridAddress.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance53.BackColor = System.Drawing.Color.Transparent
        Me.GridAddress.DisplayLayout.Override.CardAreaAppearance = Appearance53
        Me.GridAddress.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridAddress.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridAddress.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridAddress.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridAddress.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridAddress.DisplayLayout.Override.FilterRowAppearance = Appearance54
        Me.GridAddress.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance55.BackColor = System.Drawing.Color.AliceBlue
        Appearance55.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.TextHAlignAsString = "Left"
        Appearance55.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridAddress.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.GridAddress.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance56.BackColor = System.Drawing.Color.AliceBlue
        Me.GridAddress.DisplayLayout.Override.RowAlternateAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.Color.AliceBlue
        Appearance57.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridAddress.DisplayLayout.Override.RowSelectorAppearance = Appearance57
        Me.GridAddress.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridAddress.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridAddress.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.ForeColor = System.Drawing.Color.Black
        Me.GridAddress.DisplayLayout.Override.SelectedRowAppearance = Appearance58
        Me.GridAddress.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridAddress.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridAddress.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridAddress.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridAddress.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAddress.Location = New System.Drawing.Point(0, 0)
        Me.GridAddress.Name = "GridAddress"
        Me.GridAddress.Size = New System.Drawing.Size(827, 520)
        Me.GridAddress.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.GridAddress, "Danh sách người liên hệ")
        Me.ctMenuPic3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddPic3, Me.T_DeletePic3})
        Me.ctMenuPic3.Name = "ContextMenuStrip1"
        Me.ctMenuPic3.Size = New System.Drawing.Size(131, 48)
        '
        'T_AddPic3
        '
        Me.T_AddPic3.ForeColor = System.Drawing.Color.Navy
        Me.T_AddPic3.Name = "T_AddPic3"
        Me.T_AddPic3.Size = New System.Drawing.Size(130, 22)
        Me.T_AddPic3.Text = "Chọn hình"
        '
        'T_DeletePic3
        '
        Me.T_DeletePic3.ForeColor = System.Drawing.Color.Navy
        Me.T_DeletePic3.Name = "T_DeletePic3"
        Me.T_DeletePic3.Size = New System.Drawing.Size(130, 22)
        Me.T_DeletePic3.Text = "Xóa"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(898, 528)
        '
        'UltraTabControl1
        '
        Appearance59.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance59
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 26)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(831, 571)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 0
        UltraTab17.Key = "001"
        UltraTab17.TabPage = Me.UltraTabPageControl1
        UltraTab17.Text = "Thông tin chính"
        UltraTab20.Key = "002"
        UltraTab20.TabPage = Me.UltraTabPageControl6
        UltraTab20.Text = "Thông tin khác"
        UltraTab19.Key = "003"
        UltraTab19.TabPage = Me.UltraTabPageControl3
        UltraTab19.Text = "Bản đồ"
        UltraTab19.Visible = False
        UltraTab21.Key = "005"
        UltraTab21.TabPage = Me.UltraTabPageControl7
        UltraTab21.Text = "Hồ sơ giao dịch"
        UltraTab18.Key = "004"
        UltraTab18.TabPage = Me.UltraTabPageControl5
        UltraTab18.Text = "Ghi chú-Theo dõi"
        UltraTab22.Key = "006"
        UltraTab22.TabPage = Me.UltraTabPageControl8
        UltraTab22.Text = "Địa chỉ"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab17, UltraTab20, UltraTab19, UltraTab21, UltraTab18, UltraTab22})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(827, 548)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(898, 528)
        '
        'PanelDetail
        '
        Me.PanelDetail.Controls.Add(Me.UltraTabControl1)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Left)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Right)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Top)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Bottom)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 46)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(831, 597)
        Me.PanelDetail.TabIndex = 1
        '
        '_PanelDetail_Toolbars_Dock_Area_Left
        '
        Me._PanelDetail_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelDetail_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Left.Name = "_PanelDetail_Toolbars_Dock_Area_Left"
        Me._PanelDetail_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 571)
        Me._PanelDetail_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Appearance102.FontData.BoldAsString = "True"
        Me.tbManager.Appearance = Appearance102
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.PanelDetail
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool17, ButtonTool6, ButtonTool7, PopupMenuTool1, ButtonTool9})
        UltraToolbar4.Text = "uMenu"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar4})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance103.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_beginning
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance103
        ButtonTool14.SharedProps.Caption = "Đầu"
        ButtonTool14.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.DefaultForToolType
        ButtonTool14.SharedProps.Visible = False
        Appearance104.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_left
        ButtonTool15.SharedProps.AppearancesSmall.Appearance = Appearance104
        ButtonTool15.SharedProps.Caption = "Trước"
        ButtonTool15.SharedProps.Visible = False
        Appearance105.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_right
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance105
        ButtonTool8.SharedProps.Caption = "Sau"
        ButtonTool8.SharedProps.Visible = False
        Appearance106.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_end
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance106
        ButtonTool10.SharedProps.Caption = "Cuối"
        ButtonTool10.SharedProps.Visible = False
        Appearance107.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_yellow
        Appearance107.TextHAlignAsString = "Left"
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance107
        ButtonTool11.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance108.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_blue
        Appearance108.TextHAlignAsString = "Left"
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance108
        ButtonTool12.SharedProps.Caption = "Lưu(F2)"
        ButtonTool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance109.Image = Global.TorbeVia.Desktop.My.Resources.Resources.cancl_32
        Appearance109.TextHAlignAsString = "Left"
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance109
        ButtonTool13.SharedProps.Caption = "Thoát (Esc)"
        ButtonTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance101.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit1
        Appearance101.TextHAlignAsString = "Left"
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance101
        ButtonTool16.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool16.SharedProps.Visible = False
        PopupMenuTool2.SharedProps.Caption = "Nghiệp vụ"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool28, ButtonTool29, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37})
        ButtonTool19.SharedProps.Caption = "Báo giá"
        ButtonTool20.SharedProps.Caption = "Đặt hàng xuất"
        ButtonTool21.SharedProps.Caption = "Xuất hàng bán"
        ButtonTool22.SharedProps.Caption = "Nhập hàng trả"
        ButtonTool23.SharedProps.Caption = "Thu tiền công nợ"
        ButtonTool24.SharedProps.Caption = "Đặt hàng nhập"
        ButtonTool25.SharedProps.Caption = "Nhập mua hàng"
        ButtonTool26.SharedProps.Caption = "Xuất trả hàng"
        ButtonTool27.SharedProps.Caption = "Chi tiền công nợ"
        Appearance44.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Email_
        ButtonTool31.SharedProps.AppearancesSmall.Appearance = Appearance44
        ButtonTool31.SharedProps.Caption = "Nhắn tin chúc mừng"
        ButtonTool31.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool31.SharedProps.Visible = False
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool8, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool16, PopupMenuTool2, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool31})
        '
        '_PanelDetail_Toolbars_Dock_Area_Right
        '
        Me._PanelDetail_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelDetail_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(831, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Right.Name = "_PanelDetail_Toolbars_Dock_Area_Right"
        Me._PanelDetail_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 571)
        Me._PanelDetail_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_PanelDetail_Toolbars_Dock_Area_Top
        '
        Me._PanelDetail_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelDetail_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PanelDetail_Toolbars_Dock_Area_Top.Name = "_PanelDetail_Toolbars_Dock_Area_Top"
        Me._PanelDetail_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(831, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_PanelDetail_Toolbars_Dock_Area_Bottom
        '
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 597)
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Name = "_PanelDetail_Toolbars_Dock_Area_Bottom"
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(831, 0)
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'UltraLabel1
        '
        Appearance83.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance83.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.FontData.SizeInPoints = 14.0!
        Appearance83.Image = Global.TorbeVia.Desktop.My.Resources.Resources.user2
        Appearance83.TextHAlignAsString = "Left"
        Appearance83.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance83
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(831, 46)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "KHÁCH HÀNG - NHÀ CUNG CẤP"
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 46)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(831, 0)
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(0, 643)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(831, 0)
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 46)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(0, 597)
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(831, 46)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(0, 597)
        '
        'ctMenuTrans
        '
        Me.ctMenuTrans.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_ViewTrans})
        Me.ctMenuTrans.Name = "ContextMenuStrip1"
        Me.ctMenuTrans.Size = New System.Drawing.Size(138, 26)
        '
        'T_ViewTrans
        '
        Me.T_ViewTrans.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewTrans.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_ViewTrans.Name = "T_ViewTrans"
        Me.T_ViewTrans.Size = New System.Drawing.Size(137, 22)
        Me.T_ViewTrans.Text = "Xem chi tiết"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(9, 241)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 13)
        Me.Label36.TabIndex = 18
        Me.Label36.Text = "Tên đơn vị"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Company
        '
        Me.Company.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Company.Location = New System.Drawing.Point(83, 237)
        Me.Company.MaxLength = 200
        Me.Company.Multiline = True
        Me.Company.Name = "Company"
        Me.Company.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Company.Size = New System.Drawing.Size(329, 36)
        Me.Company.TabIndex = 17
        '
        'CCCD
        '
        Me.CCCD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCCD.Location = New System.Drawing.Point(110, 262)
        Me.CCCD.MaxLength = 50
        Me.CCCD.Name = "CCCD"
        Me.CCCD.Size = New System.Drawing.Size(152, 22)
        Me.CCCD.TabIndex = 25
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(6, 264)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 13)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "CCCD"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmNewObject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(831, 643)
        Me.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewObject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuContact.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDistrict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProvince, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProduct1.ResumeLayout(False)
        Me.grbProduct1.PerformLayout()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurOutcome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurIncome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuPic1.ResumeLayout(False)
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObjectID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txtTotalOfFirstYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalOfMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalOfBegin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalOfYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txt3140, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal6190, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal0130, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalOver90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal3160, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtOutDebt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInDebt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtDiscountProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriceLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCur1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDebtLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.cboMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ctMenuPic2.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.GridTrans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5_Fill_Panel.ResumeLayout(False)
        Me.Panel5_Fill_Panel.PerformLayout()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.GridAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuPic3.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.PanelDetail.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuTrans.ResumeLayout(False)
        CType(Me.Company, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CCCD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
