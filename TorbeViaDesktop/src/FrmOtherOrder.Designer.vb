<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOtherOrder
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
		Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
		Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance_Panel As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance_RowEven As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance_RowSelector As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance_SelectRow As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
		Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
		Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
		Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
		Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
		Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
		Dim cboTime_Grid As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
		Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblTime")
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboTime")
		Dim valuelist3 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
		Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
		Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
		Me.LabelStatus = New Infragistics.Win.Misc.UltraLabel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
		Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter()
		Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.Exp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
		Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.T_View = New System.Windows.Forms.ToolStripMenuItem()
		Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
		Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
		Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.SeparatorAED2 = New System.Windows.Forms.ToolStripSeparator()
		Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem()
		Me.T_Search = New System.Windows.Forms.ToolStripMenuItem()
		Me.T_Print = New System.Windows.Forms.ToolStripMenuItem()
		Me.SeparatorScreen = New System.Windows.Forms.ToolStripSeparator()
		Me.T_Export = New System.Windows.Forms.ToolStripMenuItem()
		Me.bntSendHQ = New System.Windows.Forms.ToolStripMenuItem()
		Me.bntSendAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.bntNoneSend = New System.Windows.Forms.ToolStripMenuItem()
		Me.bntSelect = New System.Windows.Forms.ToolStripMenuItem()
		Me.T_Updatestate = New System.Windows.Forms.ToolStripMenuItem()
		Me.T_Duyet = New System.Windows.Forms.ToolStripMenuItem()
		Me.T_BoDuyet = New System.Windows.Forms.ToolStripMenuItem()
		Me.dtTo = New System.Windows.Forms.DateTimePicker()
		Me.dtFrom = New System.Windows.Forms.DateTimePicker()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Panel1.SuspendLayout()
		CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ctMenu.SuspendLayout()
		Me.SuspendLayout()
		'
		'UltraLabel1
		'
		Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
		Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
		Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance61.FontData.BoldAsString = "True"
		Appearance61.FontData.SizeInPoints = 12.0!
		Appearance61.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_out
		Appearance61.TextVAlignAsString = "Middle"
		Me.UltraLabel1.Appearance = Appearance61
		Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
		Me.UltraLabel1.Name = "UltraLabel1"
		Me.UltraLabel1.Size = New System.Drawing.Size(804, 23)
		Me.UltraLabel1.TabIndex = 1
		Me.UltraLabel1.Text = "Sổ phiếu xuất khác"
		'
		'LabelStatus
		'
		Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
		Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
		Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance9.FontData.BoldAsString = "True"
		Appearance9.FontData.SizeInPoints = 8.0!
		Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Appearance9.TextHAlignAsString = "Left"
		Appearance9.TextVAlignAsString = "Middle"
		Me.LabelStatus.Appearance = Appearance9
		Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.LabelStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelStatus.Location = New System.Drawing.Point(0, 513)
		Me.LabelStatus.Name = "LabelStatus"
		Me.LabelStatus.Size = New System.Drawing.Size(804, 30)
		Me.LabelStatus.TabIndex = 3
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
		Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
		Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
		Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel1.Location = New System.Drawing.Point(0, 23)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(804, 27)
		Me.Panel1.TabIndex = 4
		'
		'_Panel1_Toolbars_Dock_Area_Left
		'
		Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
		Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
		Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 0)
		Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
		'
		'tbManager
		'
		Me.tbManager.DesignerFlags = 1
		Me.tbManager.DockWithinContainer = Me.Panel1
		Me.tbManager.LockToolbars = True
		Me.tbManager.ShowFullMenusDelay = 500
		Me.tbManager.ShowQuickCustomizeButton = False
		Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
		UltraToolbar4.DockedColumn = 0
		UltraToolbar4.DockedRow = 0
		UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool12, ButtonTool11, LabelTool1, cboTime_Grid})
		UltraToolbar4.Text = "UltraToolbar1"
		Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar4})
		Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
		Appearance6.FontData.BoldAsString = "True"
		Appearance6.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
		Appearance6.TextHAlignAsString = "Left"
		ButtonTool4.SharedProps.AppearancesSmall.Appearance = Appearance6
		ButtonTool4.SharedProps.Caption = "Thêm mới (Ctrl+T)"
		ButtonTool4.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool4.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlT
		Appearance10.FontData.BoldAsString = "True"
		Appearance10.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
		Appearance10.TextHAlignAsString = "Left"
		ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance10
		ButtonTool5.SharedProps.Caption = "Hiệu chỉnh (F6)"
		ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool5.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
		Appearance2.FontData.BoldAsString = "True"
		Appearance2.Image = Global.TorbeVia.Desktop.My.Resources.Resources.delete1
		Appearance2.TextHAlignAsString = "Left"
		ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance2
		ButtonTool6.SharedProps.Caption = "Xóa (Del)"
		ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool6.SharedProps.Shortcut = System.Windows.Forms.Shortcut.Del
		Appearance11.FontData.BoldAsString = "True"
		Appearance11.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Tim_Kiem
		Appearance11.TextHAlignAsString = "Left"
		ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance11
		ButtonTool10.SharedProps.Caption = "Xem (Ctrl + X)"
		ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool10.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
		Appearance1.FontData.BoldAsString = "True"
		Appearance1.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
		Appearance1.TextHAlignAsString = "Left"
		ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance1
		ButtonTool7.SharedProps.Caption = "Refresh (F5)"
		ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool7.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F5
		Appearance17.FontData.BoldAsString = "True"
		Appearance17.TextHAlignAsString = "Center"
		LabelTool2.SharedProps.AppearancesSmall.Appearance = Appearance17
		LabelTool2.SharedProps.Caption = "Thời gian"
		ValueListItem1.DataValue = "ValueListItem0"
		ValueListItem1.DisplayText = "Tất cả"
		ValueListItem2.DataValue = "ValueListItem1"
		ValueListItem2.DisplayText = "Hôm nay"
		ValueListItem3.DataValue = "ValueListItem2"
		ValueListItem3.DisplayText = "Hôm qua"
		ValueListItem4.DataValue = "ValueListItem3"
		ValueListItem4.DisplayText = "Tuần này"
		ValueListItem5.DataValue = "ValueListItem4"
		ValueListItem5.DisplayText = "Tuần trước"
		ValueListItem6.DataValue = "ValueListItem5"
		ValueListItem6.DisplayText = "Tháng này"
		ValueListItem7.DataValue = "ValueListItem6"
		ValueListItem7.DisplayText = "Tháng trước"
		ValueListItem8.DataValue = "ValueListItem7"
		ValueListItem8.DisplayText = "Tùy chọn ..."
		valuelist3.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
		cboTime.ValueList = valuelist3
		Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool10, ButtonTool7, LabelTool2, cboTime})
		'
		'_Panel1_Toolbars_Dock_Area_Right
		'
		Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(804, 28)
		Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
		Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 0)
		Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
		'
		'_Panel1_Toolbars_Dock_Area_Top
		'
		Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
		Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(804, 28)
		Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
		'
		'_Panel1_Toolbars_Dock_Area_Bottom
		'
		Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 27)
		Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
		Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(804, 0)
		Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
		'
		'CollapsibleSplitter1
		'
		Me.CollapsibleSplitter1.AnimationDelay = 20
		Me.CollapsibleSplitter1.AnimationStep = 20
		Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
		Me.CollapsibleSplitter1.ControlToHide = Me.GridProduct
		Me.CollapsibleSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.CollapsibleSplitter1.ExpandParentForm = False
		Me.CollapsibleSplitter1.Location = New System.Drawing.Point(0, 238)
		Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
		Me.CollapsibleSplitter1.TabIndex = 50
		Me.CollapsibleSplitter1.TabStop = False
		Me.CollapsibleSplitter1.UseAnimations = False
		Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
		'
		'GridProduct
		'
		Appearance15.BackColor = System.Drawing.Color.White
		Me.GridProduct.DisplayLayout.Appearance = Appearance15
		Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
		UltraGridBand9.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		UltraGridBand9.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
		UltraGridBand9.Override.RowAppearance = Appearance3
		Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
		Me.GridProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
		Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
		Me.GridProduct.DisplayLayout.InterBandSpacing = 10
		Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
		Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
		Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance30
		Appearance25.BackColor = System.Drawing.Color.RoyalBlue
		Appearance25.BackColor2 = System.Drawing.Color.CornflowerBlue
		Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance25.FontData.BoldAsString = "True"
		Appearance25.ForeColor = System.Drawing.Color.White
		Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance25
		Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
		Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
		Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
		Appearance18.BackColor = System.Drawing.Color.Transparent
		Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance18
		Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
		Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DisabledMatchColor
		Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
		Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
		Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance7
		Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
		Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
		Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
		Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance13.FontData.BoldAsString = "True"
		Appearance13.TextHAlignAsString = "Left"
		Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
		Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance13
		Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Appearance12.BackColor = System.Drawing.Color.AliceBlue
		Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance12
		Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
		Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
		Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance24
		Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
		Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
		Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
		Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance8.ForeColor = System.Drawing.Color.Black
		Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance8
		Me.GridProduct.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
		Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.GridProduct.Location = New System.Drawing.Point(0, 246)
		Me.GridProduct.Name = "GridProduct"
		Me.GridProduct.Size = New System.Drawing.Size(804, 267)
		Me.GridProduct.TabIndex = 51
		Me.ToolTip1.SetToolTip(Me.GridProduct, "Danh sách hàng hoá trong phiếu xuất khác")
		'
		'Grid
		'
		Appearance36.BackColor = System.Drawing.Color.White
		Me.Grid.DisplayLayout.Appearance = Appearance36
		UltraGridBand10.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		UltraGridBand10.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
		UltraGridBand10.Override.RowAppearance = Appearance4
		Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
		Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
		Me.Grid.DisplayLayout.GroupByBox.Hidden = True
		Me.Grid.DisplayLayout.InterBandSpacing = 10
		Me.Grid.DisplayLayout.MaxColScrollRegions = 1
		Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
		Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance35
		Appearance27.BackColor = System.Drawing.Color.RoyalBlue
		Appearance27.BackColor2 = System.Drawing.Color.CornflowerBlue
		Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance27.FontData.BoldAsString = "True"
		Appearance27.ForeColor = System.Drawing.Color.White
		Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance27
		Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
		Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
		Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
		Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
		Appearance5.BackColor = System.Drawing.Color.Transparent
		Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance5
		Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance_Panel
		Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
		Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DisabledMatchColor
		Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
		Me.Grid.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
		Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
		Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance16
		Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
		Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
		Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
		Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance14.FontData.BoldAsString = "True"
		Appearance14.TextHAlignAsString = "Left"
		Appearance14.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
		Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance14
		Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Appearance_RowEven.BackColor = System.Drawing.Color.AliceBlue
		Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance_RowEven
		Appearance_RowSelector.BackColor = System.Drawing.Color.AliceBlue
		Appearance_RowSelector.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
		Appearance_RowSelector.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance_RowSelector
		Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
		Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
		Appearance_SelectRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance_SelectRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Appearance_SelectRow.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance_SelectRow.ForeColor = System.Drawing.Color.Black
		Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance_SelectRow
		Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
		Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Grid.Location = New System.Drawing.Point(0, 50)
		Me.Grid.Name = "Grid"
		Me.Grid.Size = New System.Drawing.Size(804, 188)
		Me.Grid.TabIndex = 49
		Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách phiếu xuất khác")
		'
		'Exp
		'
		Me.Exp.FileLimitBehaviour = Infragistics.Win.UltraWinGrid.ExcelExport.FileLimitBehaviour.FlipSheetAndContinue
		'
		'ctMenu
		'
		Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.SeparatorAED2, Me.T_Layout, Me.T_Search, Me.T_Print, Me.SeparatorScreen, Me.T_Export, Me.bntSendHQ, Me.T_Updatestate})
		Me.ctMenu.Name = "ContextMenuStrip1"
		Me.ctMenu.Size = New System.Drawing.Size(186, 264)
		'
		'T_View
		'
		Me.T_View.ForeColor = System.Drawing.Color.Navy
		Me.T_View.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
		Me.T_View.Name = "T_View"
		Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
		Me.T_View.Size = New System.Drawing.Size(185, 22)
		Me.T_View.Text = "Xem/Hiệu chỉnh"
		'
		'T_Add
		'
		Me.T_Add.ForeColor = System.Drawing.Color.Navy
		Me.T_Add.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
		Me.T_Add.Name = "T_Add"
		Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
		Me.T_Add.Size = New System.Drawing.Size(185, 22)
		Me.T_Add.Text = "Thêm mới"
		'
		'T_DEL
		'
		Me.T_DEL.ForeColor = System.Drawing.Color.Navy
		Me.T_DEL.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
		Me.T_DEL.Name = "T_DEL"
		Me.T_DEL.ShortcutKeyDisplayString = "Del"
		Me.T_DEL.Size = New System.Drawing.Size(185, 22)
		Me.T_DEL.Text = "Xóa phiếu"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(182, 6)
		'
		'T_Refresh
		'
		Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
		Me.T_Refresh.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
		Me.T_Refresh.Name = "T_Refresh"
		Me.T_Refresh.ShortcutKeyDisplayString = "F5"
		Me.T_Refresh.Size = New System.Drawing.Size(185, 22)
		Me.T_Refresh.Text = "Refresh"
		'
		'T_SelectAll
		'
		Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
		Me.T_SelectAll.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
		Me.T_SelectAll.Name = "T_SelectAll"
		Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
		Me.T_SelectAll.Size = New System.Drawing.Size(185, 22)
		Me.T_SelectAll.Text = "Chọn tất cả"
		'
		'SeparatorAED2
		'
		Me.SeparatorAED2.Name = "SeparatorAED2"
		Me.SeparatorAED2.Size = New System.Drawing.Size(182, 6)
		'
		'T_Layout
		'
		Me.T_Layout.ForeColor = System.Drawing.Color.Navy
		Me.T_Layout.Image = Global.TorbeVia.Desktop.My.Resources.Resources.table_sql_check
		Me.T_Layout.Name = "T_Layout"
		Me.T_Layout.Size = New System.Drawing.Size(185, 22)
		Me.T_Layout.Text = "Điều chỉnh hiển thị"
		'
		'T_Search
		'
		Me.T_Search.ForeColor = System.Drawing.Color.Navy
		Me.T_Search.Image = Global.TorbeVia.Desktop.My.Resources.Resources.find
		Me.T_Search.Name = "T_Search"
		Me.T_Search.ShortcutKeyDisplayString = "F3"
		Me.T_Search.Size = New System.Drawing.Size(185, 22)
		Me.T_Search.Text = "Tìm kiếm"
		'
		'T_Print
		'
		Me.T_Print.ForeColor = System.Drawing.Color.Navy
		Me.T_Print.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
		Me.T_Print.Name = "T_Print"
		Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
		Me.T_Print.Size = New System.Drawing.Size(185, 22)
		Me.T_Print.Text = "In ấn"
		'
		'SeparatorScreen
		'
		Me.SeparatorScreen.Name = "SeparatorScreen"
		Me.SeparatorScreen.Size = New System.Drawing.Size(182, 6)
		'
		'T_Export
		'
		Me.T_Export.ForeColor = System.Drawing.Color.Navy
		Me.T_Export.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
		Me.T_Export.Name = "T_Export"
		Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
		Me.T_Export.Size = New System.Drawing.Size(185, 22)
		Me.T_Export.Text = "Xuất ra Excel"
		'
		'bntSendHQ
		'
		Me.bntSendHQ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bntSendAll, Me.bntNoneSend, Me.bntSelect})
		Me.bntSendHQ.ForeColor = System.Drawing.Color.Navy
		Me.bntSendHQ.Name = "bntSendHQ"
		Me.bntSendHQ.Size = New System.Drawing.Size(185, 22)
		Me.bntSendHQ.Text = "Gửi dữ liệu HQ"
		'
		'bntSendAll
		'
		Me.bntSendAll.ForeColor = System.Drawing.Color.Navy
		Me.bntSendAll.Name = "bntSendAll"
		Me.bntSendAll.Size = New System.Drawing.Size(174, 22)
		Me.bntSendAll.Text = "Gửi tất cả"
		'
		'bntNoneSend
		'
		Me.bntNoneSend.ForeColor = System.Drawing.Color.Navy
		Me.bntNoneSend.Name = "bntNoneSend"
		Me.bntNoneSend.Size = New System.Drawing.Size(174, 22)
		Me.bntNoneSend.Text = "Phiếu chưa gửi"
		'
		'bntSelect
		'
		Me.bntSelect.ForeColor = System.Drawing.Color.Navy
		Me.bntSelect.Name = "bntSelect"
		Me.bntSelect.Size = New System.Drawing.Size(174, 22)
		Me.bntSelect.Text = "Các phiếu đang chọn"
		'
		'T_Updatestate
		'
		Me.T_Updatestate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Duyet, Me.T_BoDuyet})
		Me.T_Updatestate.Name = "T_Updatestate"
		Me.T_Updatestate.Size = New System.Drawing.Size(185, 22)
		Me.T_Updatestate.Text = "Cập nhật trạng thái"
		'
		'T_Duyet
		'
		Me.T_Duyet.Name = "T_Duyet"
		Me.T_Duyet.Size = New System.Drawing.Size(117, 22)
		Me.T_Duyet.Text = "Duyệt"
		'
		'T_BoDuyet
		'
		Me.T_BoDuyet.Name = "T_BoDuyet"
		Me.T_BoDuyet.Size = New System.Drawing.Size(117, 22)
		Me.T_BoDuyet.Text = "Bỏ duyệt"
		'
		'dtTo
		'
		Me.dtTo.CustomFormat = "dd/MM/yyyy"
		Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtTo.Location = New System.Drawing.Point(533, 120)
		Me.dtTo.Name = "dtTo"
		Me.dtTo.Size = New System.Drawing.Size(90, 21)
		Me.dtTo.TabIndex = 52
		Me.dtTo.Visible = False
		'
		'dtFrom
		'
		Me.dtFrom.CustomFormat = "dd/MM/yyyy"
		Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtFrom.Location = New System.Drawing.Point(500, 74)
		Me.dtFrom.Name = "dtFrom"
		Me.dtFrom.Size = New System.Drawing.Size(90, 21)
		Me.dtFrom.TabIndex = 53
		Me.dtFrom.Visible = False
		'
		'FrmOtherOrder
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(804, 543)
		Me.Controls.Add(Me.dtTo)
		Me.Controls.Add(Me.dtFrom)
		Me.Controls.Add(Me.Grid)
		Me.Controls.Add(Me.CollapsibleSplitter1)
		Me.Controls.Add(Me.GridProduct)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.LabelStatus)
		Me.Controls.Add(Me.UltraLabel1)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.Name = "FrmOtherOrder"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "TorbeVia.Net"
		Me.Panel1.ResumeLayout(False)
		CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ctMenu.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents LabelStatus As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
	Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents Exp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
	Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents SeparatorAED2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents SeparatorScreen As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
	Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents bntSendHQ As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents bntSendAll As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents bntNoneSend As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents bntSelect As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents T_Updatestate As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents T_Duyet As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents T_BoDuyet As System.Windows.Forms.ToolStripMenuItem
End Class
