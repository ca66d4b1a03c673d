<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCheckStore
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance309 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance327 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance373 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance353 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance359 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance344 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance343 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance358 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35734 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35445 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance351 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance355 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance356 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance352 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance1944 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim Appearance1952 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbStore = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Exp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Printke = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.T_ExportList = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.ChAll = New System.Windows.Forms.CheckBox
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.btnEditDec = New Infragistics.Win.Misc.UltraButton
        Me.btnEditInc = New Infragistics.Win.Misc.UltraButton
        Me.LinkLBKhoHang = New System.Windows.Forms.LinkLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GridExport = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._Panel3_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel3_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel3_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel3_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.FrmCheckStore_Fill_Panel = New System.Windows.Forms.Panel
        Me.btnFix = New Infragistics.Win.Misc.UltraButton
        Me.LabelStatus = New Infragistics.Win.Misc.UltraLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.cmbList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCheckStore_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.SizeInPoints = 12.0!
        Appearance13.Image = My.Resources.Resources.ds_KiemKho
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(983, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Kiểm kho thực tế"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Kỳ kiểm "
        '
        'cmbList
        '
        Me.cmbList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbList.DisplayLayout.Appearance = Appearance5
        Me.cmbList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbList.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.GroupByBox.Appearance = Appearance34
        Appearance35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance35
        Me.cmbList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbList.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.cmbList.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbList.DisplayLayout.Override.ActiveCellAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.SystemColors.Highlight
        Appearance37.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbList.DisplayLayout.Override.ActiveRowAppearance = Appearance37
        Me.cmbList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.Override.CardAreaAppearance = Appearance38
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbList.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cmbList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbList.DisplayLayout.Override.CellPadding = 0
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.Override.GroupByRowAppearance = Appearance46
        Appearance42.TextHAlignAsString = "Left"
        Me.cmbList.DisplayLayout.Override.HeaderAppearance = Appearance42
        Me.cmbList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.cmbList.DisplayLayout.Override.RowAppearance = Appearance41
        Me.cmbList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance45
        Me.cmbList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbList.Location = New System.Drawing.Point(62, 35)
        Me.cmbList.Name = "cmbList"
        Me.cmbList.Size = New System.Drawing.Size(242, 23)
        Me.cmbList.TabIndex = 5
        '
        'cmbStore
        '
        Me.cmbStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStore.DisplayLayout.Appearance = Appearance67
        Me.cmbStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cmbStore.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.GroupByBox.Appearance = Appearance68
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance69
        Me.cmbStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance70.BackColor2 = System.Drawing.SystemColors.Control
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance70
        Me.cmbStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStore.DisplayLayout.Override.ActiveCellAppearance = Appearance71
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStore.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.cmbStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.CardAreaAppearance = Appearance66
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStore.DisplayLayout.Override.CellAppearance = Appearance19
        Me.cmbStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbStore.DisplayLayout.Override.CellPadding = 0
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.GroupByRowAppearance = Appearance17
        Appearance72.TextHAlignAsString = "Left"
        Me.cmbStore.DisplayLayout.Override.HeaderAppearance = Appearance72
        Me.cmbStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Me.cmbStore.DisplayLayout.Override.RowAppearance = Appearance78
        Me.cmbStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance73.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance73
        Me.cmbStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStore.Location = New System.Drawing.Point(62, 6)
        Me.cmbStore.Name = "cmbStore"
        Me.cmbStore.Size = New System.Drawing.Size(242, 23)
        Me.cmbStore.TabIndex = 1
        '
        'Exp
        '
        Me.Exp.FileLimitBehaviour = Infragistics.Win.UltraWinGrid.ExcelExport.FileLimitBehaviour.TruncateData
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_DEL, Me.ToolStripSeparator1, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripSeparator2, Me.T_Search, Me.T_Layout, Me.T_Print, Me.mnu_Printke, Me.ToolStripSeparator3, Me.T_ExportList})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(170, 264)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(221, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = My.Resources.Resources.edit1
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "F6"
        Me.T_Edit.Size = New System.Drawing.Size(221, 22)
        Me.T_Edit.Text = "Hiệu chỉnh"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(221, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(218, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(221, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(221, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(218, 6)
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(221, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(221, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(221, 22)
        Me.T_Print.Text = "In ấn"
        '
        'mnu_Printke
        '
        Me.mnu_Printke.Image = My.Resources.Resources.printer
        Me.mnu_Printke.Name = "mnu_Printke"
        Me.mnu_Printke.Size = New System.Drawing.Size(221, 22)
        Me.mnu_Printke.Text = "In theo kệ"
        Me.mnu_Printke.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'T_ExportList
        '
        Me.T_ExportList.Image = My.Resources.Resources.Excel2002
        Me.T_ExportList.Name = "T_ExportList"
        Me.T_ExportList.Size = New System.Drawing.Size(221, 22)
        Me.T_ExportList.Text = "Export danh sách"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel1.Controls.Add(Me.UltraButton2)
        Me.Panel1.Controls.Add(Me.bntRefresh)
        Me.Panel1.Controls.Add(Me.ChAll)
        Me.Panel1.Controls.Add(Me.dtTo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dtFrom)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.UltraButton1)
        Me.Panel1.Controls.Add(Me.btnEditDec)
        Me.Panel1.Controls.Add(Me.btnEditInc)
        Me.Panel1.Controls.Add(Me.LinkLBKhoHang)
        Me.Panel1.Controls.Add(Me.cmbList)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cmbStore)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(983, 69)
        Me.Panel1.TabIndex = 2
        '
        'UltraButton2
        '
        Appearance3.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance3.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.Image = My.Resources.Resources.Barcode_32x32
        Me.UltraButton2.Appearance = Appearance3
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.UltraButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance11.BackColor = System.Drawing.Color.Yellow
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.UltraButton2.HotTrackAppearance = Appearance11
        Me.UltraButton2.Location = New System.Drawing.Point(733, 36)
        Me.UltraButton2.Name = "UltraButton2"
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraButton2.PressedAppearance = Appearance22
        Me.UltraButton2.Size = New System.Drawing.Size(139, 23)
        Me.UltraButton2.TabIndex = 15
        Me.UltraButton2.Text = "In mã vạch"
        Me.ToolTip1.SetToolTip(Me.UltraButton2, "Điều chỉnh giảm khi số lượng thực tế< số lượng tồn hiện tại trong kho")
        Me.UltraButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton2.Visible = False
        '
        'bntRefresh
        '
        Appearance10.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance10.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.Image = My.Resources.Resources.refresh
        Me.bntRefresh.Appearance = Appearance10
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance23.BackColor = System.Drawing.Color.Yellow
        Appearance23.BackColor2 = System.Drawing.Color.White
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.bntRefresh.HotTrackAppearance = Appearance23
        Me.bntRefresh.Location = New System.Drawing.Point(750, 5)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.White
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntRefresh.PressedAppearance = Appearance24
        Me.bntRefresh.Size = New System.Drawing.Size(100, 23)
        Me.bntRefresh.TabIndex = 14
        Me.bntRefresh.Text = "Refresh"
        Me.ToolTip1.SetToolTip(Me.bntRefresh, "Điều chỉnh tăng khi số lượng thực tế> số lượng tồn hiện tại trong kho")
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChAll
        '
        Me.ChAll.AutoSize = True
        Me.ChAll.Location = New System.Drawing.Point(688, 9)
        Me.ChAll.Name = "ChAll"
        Me.ChAll.Size = New System.Drawing.Size(56, 17)
        Me.ChAll.TabIndex = 13
        Me.ChAll.Text = "Tất cả"
        Me.ChAll.UseVisualStyleBackColor = True
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(570, 7)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(112, 21)
        Me.dtTo.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(506, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Đến ngày"
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(380, 7)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(112, 21)
        Me.dtFrom.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(318, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Từ ngày"
        '
        'UltraButton1
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = My.Resources.Resources.printer
        Me.UltraButton1.Appearance = Appearance1
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.UltraButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance7.BackColor = System.Drawing.Color.Yellow
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.UltraButton1.HotTrackAppearance = Appearance7
        Me.UltraButton1.Location = New System.Drawing.Point(588, 36)
        Me.UltraButton1.Name = "UltraButton1"
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraButton1.PressedAppearance = Appearance14
        Me.UltraButton1.Size = New System.Drawing.Size(139, 23)
        Me.UltraButton1.TabIndex = 8
        Me.UltraButton1.Text = "In file kiểm kho"
        Me.ToolTip1.SetToolTip(Me.UltraButton1, "Điều chỉnh giảm khi số lượng thực tế< số lượng tồn hiện tại trong kho")
        Me.UltraButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton1.Visible = False
        '
        'btnEditDec
        '
        Appearance9.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance9.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.Image = My.Resources.Resources.import2
        Me.btnEditDec.Appearance = Appearance9
        Me.btnEditDec.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnEditDec.Enabled = False
        Me.btnEditDec.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BackColor = System.Drawing.Color.Yellow
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnEditDec.HotTrackAppearance = Appearance4
        Me.btnEditDec.Location = New System.Drawing.Point(451, 36)
        Me.btnEditDec.Name = "btnEditDec"
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnEditDec.PressedAppearance = Appearance12
        Me.btnEditDec.Size = New System.Drawing.Size(123, 23)
        Me.btnEditDec.TabIndex = 7
        Me.btnEditDec.Text = "Điều chỉnh giảm"
        Me.ToolTip1.SetToolTip(Me.btnEditDec, "Điều chỉnh giảm khi số lượng thực tế< số lượng tồn hiện tại trong kho")
        Me.btnEditDec.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEditDec.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnEditInc
        '
        Appearance6.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance6.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.Image = My.Resources.Resources.export1
        Me.btnEditInc.Appearance = Appearance6
        Me.btnEditInc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnEditInc.Enabled = False
        Me.btnEditInc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance20.BackColor = System.Drawing.Color.Yellow
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnEditInc.HotTrackAppearance = Appearance20
        Me.btnEditInc.Location = New System.Drawing.Point(315, 36)
        Me.btnEditInc.Name = "btnEditInc"
        Appearance309.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance309.BackColor2 = System.Drawing.Color.White
        Appearance309.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnEditInc.PressedAppearance = Appearance309
        Me.btnEditInc.Size = New System.Drawing.Size(123, 23)
        Me.btnEditInc.TabIndex = 7
        Me.btnEditInc.Text = "Điều chỉnh tăng"
        Me.ToolTip1.SetToolTip(Me.btnEditInc, "Điều chỉnh tăng khi số lượng thực tế> số lượng tồn hiện tại trong kho")
        Me.btnEditInc.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEditInc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkLBKhoHang
        '
        Me.LinkLBKhoHang.AutoSize = True
        Me.LinkLBKhoHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkLBKhoHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLBKhoHang.Location = New System.Drawing.Point(9, 8)
        Me.LinkLBKhoHang.Name = "LinkLBKhoHang"
        Me.LinkLBKhoHang.Size = New System.Drawing.Size(52, 13)
        Me.LinkLBKhoHang.TabIndex = 6
        Me.LinkLBKhoHang.TabStop = True
        Me.LinkLBKhoHang.Text = "Kho hàng"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(983, 23)
        Me.Panel2.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GridExport)
        Me.Panel3.Controls.Add(Me.GridUnit)
        Me.Panel3.Controls.Add(Me.Grid)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Left)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Right)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Top)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Bottom)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(983, 575)
        Me.Panel3.TabIndex = 6
        '
        'GridExport
        '
        Appearance50.BackColor = System.Drawing.Color.White
        Me.GridExport.DisplayLayout.Appearance = Appearance50
        Me.GridExport.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance327.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance327
        Me.GridExport.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridExport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridExport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridExport.DisplayLayout.InterBandSpacing = 10
        Me.GridExport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridExport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance373.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance373.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridExport.DisplayLayout.Override.ActiveCellAppearance = Appearance373
        Appearance353.BackColor = System.Drawing.Color.RoyalBlue
        Appearance353.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance353.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance353.FontData.BoldAsString = "True"
        Appearance353.ForeColor = System.Drawing.Color.White
        Me.GridExport.DisplayLayout.Override.ActiveRowAppearance = Appearance353
        Me.GridExport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridExport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridExport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance359.BackColor = System.Drawing.Color.Transparent
        Me.GridExport.DisplayLayout.Override.CardAreaAppearance = Appearance359
        Me.GridExport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridExport.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridExport.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridExport.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridExport.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridExport.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance346.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridExport.DisplayLayout.Override.FilterRowAppearance = Appearance346
        Me.GridExport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance345.BackColor = System.Drawing.Color.AliceBlue
        Appearance345.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance345.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance345.FontData.BoldAsString = "True"
        Appearance345.TextHAlignAsString = "Left"
        Appearance345.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridExport.DisplayLayout.Override.HeaderAppearance = Appearance345
        Me.GridExport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance344.BackColor = System.Drawing.Color.AliceBlue
        Me.GridExport.DisplayLayout.Override.RowAlternateAppearance = Appearance344
        Appearance343.BackColor = System.Drawing.Color.AliceBlue
        Appearance343.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance343.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridExport.DisplayLayout.Override.RowSelectorAppearance = Appearance343
        Me.GridExport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridExport.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridExport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance354.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance354.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance354.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance354.ForeColor = System.Drawing.Color.Black
        Me.GridExport.DisplayLayout.Override.SelectedRowAppearance = Appearance354
        Me.GridExport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridExport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridExport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridExport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridExport.Location = New System.Drawing.Point(257, 141)
        Me.GridExport.Name = "GridExport"
        Me.GridExport.Size = New System.Drawing.Size(380, 151)
        Me.GridExport.TabIndex = 15
        Me.GridExport.Visible = False
        '
        'GridUnit
        '
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.ForeColor = System.Drawing.Color.Navy
        Me.GridUnit.DisplayLayout.Appearance = Appearance51
        Me.GridUnit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridUnit.Location = New System.Drawing.Point(193, 220)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(267, 160)
        Me.GridUnit.TabIndex = 10
        Me.GridUnit.Text = "UltraDropDown1"
        Me.GridUnit.Visible = False
        '
        'Grid
        '
        Appearance53.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance53
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance358.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance358
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance35734.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance35734.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance35734
        Appearance35138.BackColor = System.Drawing.Color.RoyalBlue
        Appearance35138.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance35138.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35138.FontData.BoldAsString = "True"
        Appearance35138.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance35138
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance35445.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance35445
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.Grid.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance35345.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance35345
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance35248.BackColor = System.Drawing.Color.AliceBlue
        Appearance35248.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance35248.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35248.FontData.BoldAsString = "True"
        Appearance35248.TextHAlignAsString = "Left"
        Appearance35248.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance35248
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance351.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance351
        Appearance355.BackColor = System.Drawing.Color.AliceBlue
        Appearance355.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance355.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance355
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance356.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance356.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance356.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance356.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance356
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 95)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(983, 480)
        Me.Grid.TabIndex = 9
        '
        '_Panel3_Toolbars_Dock_Area_Left
        '
        Me._Panel3_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel3_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel3_Toolbars_Dock_Area_Left.Name = "_Panel3_Toolbars_Dock_Area_Left"
        Me._Panel3_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 549)
        Me._Panel3_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Appearance352.FontData.BoldAsString = "True"
        Me.tbManager.Appearance = Appearance352
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel3
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance58.Image = My.Resources.Resources.document_new
        Appearance58.TextHAlignAsString = "Left"
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance58
        ButtonTool5.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance59.Image = My.Resources.Resources.edit1
        Appearance59.TextHAlignAsString = "Left"
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance59
        ButtonTool6.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance1944.Image = My.Resources.Resources.exit_child
        Appearance1944.TextHAlignAsString = "Left"
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance1944
        ButtonTool7.SharedProps.Caption = "Xóa (Del)"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance1952.Image = My.Resources.Resources.printer
        Appearance1952.TextHAlignAsString = "Left"
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance1952
        ButtonTool8.SharedProps.Caption = "In ấn (Ctrl+P)"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        '
        '_Panel3_Toolbars_Dock_Area_Right
        '
        Me._Panel3_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel3_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(983, 26)
        Me._Panel3_Toolbars_Dock_Area_Right.Name = "_Panel3_Toolbars_Dock_Area_Right"
        Me._Panel3_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 549)
        Me._Panel3_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_Panel3_Toolbars_Dock_Area_Top
        '
        Me._Panel3_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel3_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel3_Toolbars_Dock_Area_Top.Name = "_Panel3_Toolbars_Dock_Area_Top"
        Me._Panel3_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(983, 26)
        Me._Panel3_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel3_Toolbars_Dock_Area_Bottom
        '
        Me._Panel3_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel3_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 575)
        Me._Panel3_Toolbars_Dock_Area_Bottom.Name = "_Panel3_Toolbars_Dock_Area_Bottom"
        Me._Panel3_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(983, 0)
        Me._Panel3_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'FrmCheckStore_Fill_Panel
        '
        Me.FrmCheckStore_Fill_Panel.Controls.Add(Me.btnFix)
        Me.FrmCheckStore_Fill_Panel.Controls.Add(Me.Panel3)
        Me.FrmCheckStore_Fill_Panel.Controls.Add(Me.LabelStatus)
        Me.FrmCheckStore_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmCheckStore_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmCheckStore_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmCheckStore_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmCheckStore_Fill_Panel.Name = "FrmCheckStore_Fill_Panel"
        Me.FrmCheckStore_Fill_Panel.Size = New System.Drawing.Size(983, 628)
        Me.FrmCheckStore_Fill_Panel.TabIndex = 1
        '
        'btnFix
        '
        Me.btnFix.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance54.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance54.BackColor2 = System.Drawing.Color.White
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance54.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.ForeColor = System.Drawing.Color.Black
        Appearance54.Image = My.Resources.Resources.refresh
        Me.btnFix.Appearance = Appearance54
        Me.btnFix.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnFix.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance56.BackColor = System.Drawing.Color.Yellow
        Appearance56.BackColor2 = System.Drawing.Color.White
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnFix.HotTrackAppearance = Appearance56
        Me.btnFix.Location = New System.Drawing.Point(800, 603)
        Me.btnFix.Name = "btnFix"
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.White
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnFix.PressedAppearance = Appearance57
        Me.btnFix.Size = New System.Drawing.Size(180, 23)
        Me.btnFix.TabIndex = 45
        Me.btnFix.Text = "Cập nhật HT lúc kiểm kho"
        Me.ToolTip1.SetToolTip(Me.btnFix, "Cập nhật hàng tồn lúc kiểm kho")
        Me.btnFix.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFix.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnFix.Visible = False
        '
        'LabelStatus
        '
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.FontData.SizeInPoints = 8.0!
        Appearance52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance52.TextHAlignAsString = "Left"
        Appearance52.TextVAlignAsString = "Middle"
        Me.LabelStatus.Appearance = Appearance52
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Location = New System.Drawing.Point(0, 598)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(983, 30)
        Me.LabelStatus.TabIndex = 44
        '
        'FrmCheckStore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(983, 628)
        Me.Controls.Add(Me.FrmCheckStore_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmCheckStore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        CType(Me.cmbList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCheckStore_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Exp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents FrmCheckStore_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents LabelStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents LinkLBKhoHang As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEditDec As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnEditInc As Infragistics.Win.Misc.UltraButton
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnFix As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridExport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents mnu_Printke As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ExportList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents ChAll As System.Windows.Forms.CheckBox
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
End Class
