Partial Public Class FrmNewPriceLevel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Toolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim btnFirst_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim btnPre_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim btnNext_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim btnLast_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim btnEdit_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim btnSaveClose_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim btnSave_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim btnExit_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim btnFirst_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnPre_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnNext_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnLast_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnSaveClose_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnSave_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnExit_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnEdit_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.group2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.grProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.group1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtVal = New System.Windows.Forms.TextBox
        Me.cboCt = New System.Windows.Forms.ComboBox
        Me.cboBranch = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LabelBranch = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.chkMethod = New System.Windows.Forms.CheckBox
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.chAll = New System.Windows.Forms.CheckBox
        Me.chActive = New System.Windows.Forms.CheckBox
        Me.btnAdjust = New Infragistics.Win.Misc.UltraButton
        Me.cboType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboPrice = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboLowHight = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGroup = New System.Windows.Forms.Label
        Me.lblPercent = New System.Windows.Forms.Label
        Me.txtPriceName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctMenuUnit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Exports = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdatePrice = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdatePrice2 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_UpdateDis = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.group2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.group2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.grProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.group1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.group1.SuspendLayout()
        CType(Me.cboBranch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLowHight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriceName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuUnit.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        appearance16.BackColor = System.Drawing.Color.AliceBlue
        Me.UltraGroupBox1.Appearance = appearance16
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.UltraGroupBox1.Controls.Add(Me.LabelBottom)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 563)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(890, 36)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'LabelBottom
        '
        appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance10.FontData.BoldAsString = "True"
        appearance10.FontData.SizeInPoints = 8.0!
        appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance10.TextHAlignAsString = "Left"
        appearance10.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = appearance10
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(1, 0)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(888, 35)
        Me.LabelBottom.TabIndex = 44
        '
        'UltraLabel1
        '
        appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance19.FontData.BoldAsString = "True"
        appearance19.FontData.SizeInPoints = 14.0!
        appearance19.ForeColor = System.Drawing.Color.Black
        appearance19.Image = My.Resources.Resources.dollar
        appearance19.TextHAlignAsString = "Left"
        appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = appearance19
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(890, 46)
        Me.UltraLabel1.TabIndex = 26
        Me.UltraLabel1.Text = "MỨC GIÁ ÁP DỤNG"
        '
        'group2
        '
        Me.group2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ScalableImage
        appearance20.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.group2.ContentAreaAppearance = appearance20
        Me.group2.Controls.Add(Me.Panel4)
        Me.group2.Controls.Add(Me.Panel1)
        Me.group2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.group2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.group2.Location = New System.Drawing.Point(0, 46)
        Me.group2.Name = "group2"
        Me.group2.Size = New System.Drawing.Size(890, 517)
        Me.group2.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.grProduct)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(2, 144)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(886, 371)
        Me.Panel4.TabIndex = 2
        '
        'grProduct
        '
        appearance21.BackColor = System.Drawing.Color.White
        Me.grProduct.DisplayLayout.Appearance = appearance21
        Me.grProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        appearance23.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = appearance23
        Me.grProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.grProduct.DisplayLayout.InterBandSpacing = 10
        Me.grProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.grProduct.DisplayLayout.MaxRowScrollRegions = 1
        appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grProduct.DisplayLayout.Override.ActiveCellAppearance = appearance24
        appearance17.BackColor = System.Drawing.Color.RoyalBlue
        appearance17.BackColor2 = System.Drawing.Color.CornflowerBlue
        appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance17.FontData.BoldAsString = "True"
        appearance17.ForeColor = System.Drawing.Color.White
        Me.grProduct.DisplayLayout.Override.ActiveRowAppearance = appearance17
        Me.grProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        appearance4.BackColor = System.Drawing.Color.Transparent
        Me.grProduct.DisplayLayout.Override.CardAreaAppearance = appearance4
        Me.grProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.grProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.grProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.grProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grProduct.DisplayLayout.Override.FilterRowAppearance = appearance5
        Me.grProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        appearance8.BackColor = System.Drawing.Color.AliceBlue
        appearance8.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance8.FontData.BoldAsString = "True"
        appearance8.TextHAlignAsString = "Left"
        appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grProduct.DisplayLayout.Override.HeaderAppearance = appearance8
        Me.grProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        appearance7.BackColor = System.Drawing.Color.AliceBlue
        Me.grProduct.DisplayLayout.Override.RowAlternateAppearance = appearance7
        appearance6.BackColor = System.Drawing.Color.AliceBlue
        appearance6.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grProduct.DisplayLayout.Override.RowSelectorAppearance = appearance6
        Me.grProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grProduct.DisplayLayout.Override.RowSpacingBefore = 0
        appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance9.ForeColor = System.Drawing.Color.Black
        Me.grProduct.DisplayLayout.Override.SelectedRowAppearance = appearance9
        Me.grProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grProduct.Location = New System.Drawing.Point(5, 5)
        Me.grProduct.Name = "grProduct"
        Me.grProduct.Size = New System.Drawing.Size(876, 361)
        Me.grProduct.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.group1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(886, 144)
        Me.Panel1.TabIndex = 1
        '
        'group1
        '
        Me.group1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ScalableImage
        appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.group1.ContentAreaAppearance = appearance1
        Me.group1.Controls.Add(Me.txtVal)
        Me.group1.Controls.Add(Me.cboCt)
        Me.group1.Controls.Add(Me.cboBranch)
        Me.group1.Controls.Add(Me.LabelBranch)
        Me.group1.Controls.Add(Me.Button2)
        Me.group1.Controls.Add(Me.Button1)
        Me.group1.Controls.Add(Me.chkMethod)
        Me.group1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.group1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.group1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.group1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.group1.Controls.Add(Me.cboGroup)
        Me.group1.Controls.Add(Me.chAll)
        Me.group1.Controls.Add(Me.chActive)
        Me.group1.Controls.Add(Me.btnAdjust)
        Me.group1.Controls.Add(Me.cboType)
        Me.group1.Controls.Add(Me.cboPrice)
        Me.group1.Controls.Add(Me.cboLowHight)
        Me.group1.Controls.Add(Me.txtSID)
        Me.group1.Controls.Add(Me.lblGroup)
        Me.group1.Controls.Add(Me.lblPercent)
        Me.group1.Controls.Add(Me.txtPriceName)
        Me.group1.Controls.Add(Me.Label1)
        Me.group1.Controls.Add(Me.Label4)
        Me.group1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.group1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.group1.Location = New System.Drawing.Point(0, 0)
        Me.group1.Name = "group1"
        Me.group1.Size = New System.Drawing.Size(886, 144)
        Me.group1.TabIndex = 1
        '
        'txtVal
        '
        Me.txtVal.Location = New System.Drawing.Point(105, 86)
        Me.txtVal.Name = "txtVal"
        Me.txtVal.Size = New System.Drawing.Size(70, 21)
        Me.txtVal.TabIndex = 2
        Me.txtVal.Text = "0"
        Me.txtVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboCt
        '
        Me.cboCt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCt.FormattingEnabled = True
        Me.cboCt.Items.AddRange(New Object() {"%", "Tiền"})
        Me.cboCt.Location = New System.Drawing.Point(177, 86)
        Me.cboCt.Name = "cboCt"
        Me.cboCt.Size = New System.Drawing.Size(47, 21)
        Me.cboCt.TabIndex = 3
        '
        'cboBranch
        '
        appearance18.BackColor = System.Drawing.Color.White
        Me.cboBranch.Appearance = appearance18
        Me.cboBranch.AutoSize = False
        Me.cboBranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        appearance25.BackColor = System.Drawing.SystemColors.Window
        appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBranch.DisplayLayout.Appearance = appearance25
        Me.cboBranch.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboBranch.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboBranch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBranch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBranch.DisplayLayout.GroupByBox.Appearance = appearance2
        appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBranch.DisplayLayout.GroupByBox.BandLabelAppearance = appearance3
        Me.cboBranch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance29.BackColor2 = System.Drawing.SystemColors.Control
        appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBranch.DisplayLayout.GroupByBox.PromptAppearance = appearance29
        Me.cboBranch.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBranch.DisplayLayout.MaxRowScrollRegions = 1
        appearance30.BackColor = System.Drawing.SystemColors.Window
        appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBranch.DisplayLayout.Override.ActiveCellAppearance = appearance30
        appearance34.BackColor = System.Drawing.SystemColors.Highlight
        appearance34.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboBranch.DisplayLayout.Override.ActiveRowAppearance = appearance34
        Me.cboBranch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBranch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.cboBranch.DisplayLayout.Override.CardAreaAppearance = appearance33
        appearance32.BorderColor = System.Drawing.Color.Silver
        appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBranch.DisplayLayout.Override.CellAppearance = appearance32
        Me.cboBranch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBranch.DisplayLayout.Override.CellPadding = 0
        appearance31.BackColor = System.Drawing.SystemColors.Control
        appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance31.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBranch.DisplayLayout.Override.GroupByRowAppearance = appearance31
        appearance35.TextHAlignAsString = "Left"
        Me.cboBranch.DisplayLayout.Override.HeaderAppearance = appearance35
        Me.cboBranch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBranch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cboBranch.DisplayLayout.Override.RowAppearance = Appearance26
        Me.cboBranch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBranch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.cboBranch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBranch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBranch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBranch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboBranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranch.Location = New System.Drawing.Point(175, 111)
        Me.cboBranch.Name = "cboBranch"
        Me.cboBranch.Size = New System.Drawing.Size(178, 22)
        Me.cboBranch.TabIndex = 9
        Me.cboBranch.Visible = False
        '
        'LabelBranch
        '
        Me.LabelBranch.AutoSize = True
        Me.LabelBranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBranch.ForeColor = System.Drawing.Color.Black
        Me.LabelBranch.Location = New System.Drawing.Point(104, 116)
        Me.LabelBranch.Name = "LabelBranch"
        Me.LabelBranch.Size = New System.Drawing.Size(65, 13)
        Me.LabelBranch.TabIndex = 64
        Me.LabelBranch.Text = "Ngành hàng"
        Me.LabelBranch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelBranch.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(55, 111)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(42, 23)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Bỏ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(5, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(46, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Chọn"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkMethod
        '
        Me.chkMethod.AutoSize = True
        Me.chkMethod.BackColor = System.Drawing.Color.Transparent
        Me.chkMethod.Checked = True
        Me.chkMethod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMethod.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMethod.Location = New System.Drawing.Point(364, 63)
        Me.chkMethod.Name = "chkMethod"
        Me.chkMethod.Size = New System.Drawing.Size(198, 17)
        Me.chkMethod.TabIndex = 6
        Me.chkMethod.Text = "Áp dụng công thức / không áp dụng"
        Me.chkMethod.UseVisualStyleBackColor = False
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(2, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(882, 26)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel1
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        Toolbar1.DockedColumn = 0
        Toolbar1.DockedRow = 0
        btnEdit_Tool.InstanceProps.IsFirstInGroup = True
        btnSave_Tool.InstanceProps.IsFirstInGroup = True
        btnExit_Tool.InstanceProps.IsFirstInGroup = True
        Toolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnFirst_Tool, btnPre_Tool, btnNext_Tool, btnLast_Tool, btnEdit_Tool, btnSaveClose_Tool, btnSave_Tool, btnExit_Tool})
        Toolbar1.Text = "ToolMenu1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance42.Image = My.Resources.Resources.navigate_beginning
        btnFirst_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance42
        btnFirst_Tool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnFirst_Tool1.SharedProps.ToolTipText = "Đơn đặt hàng bán đầu tiên"
        btnFirst_Tool1.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnFirst_Tool1.SharedProps.Visible = False
        Appearance41.Image = My.Resources.Resources.navigate_left
        btnPre_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance41
        btnPre_Tool1.SharedProps.Caption = "ButtonTool2"
        btnPre_Tool1.SharedProps.ToolTipText = "Đơn đặt hàng bán trước đó"
        btnPre_Tool1.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnPre_Tool1.SharedProps.Visible = False
        Appearance48.Image = My.Resources.Resources.navigate_right
        btnNext_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance48
        btnNext_Tool1.SharedProps.Caption = "ButtonTool3"
        btnNext_Tool1.SharedProps.ToolTipText = "Đơn đặt hàng bán kế tiếp"
        btnNext_Tool1.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnNext_Tool1.SharedProps.Visible = False
        Appearance46.Image = My.Resources.Resources.navigate_end
        btnLast_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance46
        btnLast_Tool1.SharedProps.Caption = "ButtonTool4"
        btnLast_Tool1.SharedProps.ToolTipText = "Đơn đặt hàng bán cuối cùng"
        btnLast_Tool1.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnLast_Tool1.SharedProps.Visible = False
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.Image = My.Resources.Resources.disk_yellow
        Appearance43.TextHAlignAsString = "Left"
        btnSaveClose_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance43
        btnSaveClose_Tool1.SharedProps.Caption = "Lưu và thoát (F4)"
        btnSaveClose_Tool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.Image = My.Resources.Resources.disk_blue
        Appearance40.TextHAlignAsString = "Left"
        btnSave_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance40
        btnSave_Tool1.SharedProps.Caption = "Lưu(F2)"
        btnSave_Tool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.Image = My.Resources.Resources.cancl_32
        Appearance39.TextHAlignAsString = "Left"
        btnExit_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance39
        btnExit_Tool1.SharedProps.Caption = "Thoát (Esc)"
        btnExit_Tool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.Image = My.Resources.Resources.edit2
        Appearance47.TextHAlignAsString = "Left"
        btnEdit_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance47
        btnEdit_Tool1.SharedProps.Caption = "Hiệu chỉnh (F6)"
        btnEdit_Tool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnEdit_Tool1.SharedProps.Visible = False
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnFirst_Tool1, btnPre_Tool1, btnNext_Tool1, btnLast_Tool1, btnSaveClose_Tool1, btnSave_Tool1, btnExit_Tool1, btnEdit_Tool1})
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(2, 142)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(882, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(2, 0)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 142)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(884, 0)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 142)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        'cboGroup
        '
        Appearance28.BackColor = System.Drawing.Color.White
        Me.cboGroup.Appearance = Appearance28
        Me.cboGroup.AutoSize = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance36
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Control
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance44
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance45
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance14
        appearance22.BorderColor = System.Drawing.Color.Silver
        appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = appearance22
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        appearance54.BackColor = System.Drawing.SystemColors.Control
        appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = appearance54
        appearance55.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = appearance55
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance49.BackColor = System.Drawing.SystemColors.Window
        appearance49.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = appearance49
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance50.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = appearance50
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.Location = New System.Drawing.Point(428, 111)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(262, 22)
        Me.cboGroup.TabIndex = 10
        Me.cboGroup.Visible = False
        '
        'chAll
        '
        Me.chAll.AutoSize = True
        Me.chAll.BackColor = System.Drawing.Color.Transparent
        Me.chAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAll.Location = New System.Drawing.Point(701, 116)
        Me.chAll.Name = "chAll"
        Me.chAll.Size = New System.Drawing.Size(159, 17)
        Me.chAll.TabIndex = 11
        Me.chAll.Text = "Hiển thị có chọn/ Tất cả"
        Me.chAll.UseVisualStyleBackColor = False
        Me.chAll.Visible = False
        '
        'chActive
        '
        Me.chActive.AutoSize = True
        Me.chActive.BackColor = System.Drawing.Color.Transparent
        Me.chActive.Checked = True
        Me.chActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chActive.Location = New System.Drawing.Point(364, 39)
        Me.chActive.Name = "chActive"
        Me.chActive.Size = New System.Drawing.Size(64, 17)
        Me.chActive.TabIndex = 5
        Me.chActive.Text = "Hiệu lực"
        Me.chActive.UseVisualStyleBackColor = False
        '
        'btnAdjust
        '
        appearance13.BackColor = System.Drawing.Color.LightSteelBlue
        appearance13.BackColor2 = System.Drawing.Color.White
        appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        appearance13.FontData.BoldAsString = "True"
        appearance13.ForeColor = System.Drawing.Color.Black
        Me.btnAdjust.Appearance = appearance13
        Me.btnAdjust.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnAdjust.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        appearance15.BackColor = System.Drawing.Color.Yellow
        appearance15.BackColor2 = System.Drawing.Color.White
        appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.GlassLeft37
        Me.btnAdjust.HotTrackAppearance = appearance15
        Me.btnAdjust.Location = New System.Drawing.Point(498, 84)
        Me.btnAdjust.Name = "btnAdjust"
        appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance12.BackColor2 = System.Drawing.Color.White
        appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnAdjust.PressedAppearance = appearance12
        Me.btnAdjust.Size = New System.Drawing.Size(100, 22)
        Me.btnAdjust.TabIndex = 8
        Me.btnAdjust.Text = "Điều chỉnh(F5)"
        Me.ToolTip1.SetToolTip(Me.btnAdjust, "F5")
        Me.btnAdjust.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdjust.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboType
        '
        appearance51.BackColor = System.Drawing.Color.White
        Me.cboType.Appearance = appearance51
        Me.cboType.BackColor = System.Drawing.Color.White
        Me.cboType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Theo tất cả sản phẩm"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Theo sản phẩm lựa chọn"
        Me.cboType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.cboType.Location = New System.Drawing.Point(105, 61)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(248, 22)
        Me.cboType.SyncWithCurrencyManager = False
        Me.cboType.TabIndex = 1
        '
        'cboPrice
        '
        appearance53.BackColor = System.Drawing.Color.White
        Me.cboPrice.Appearance = appearance53
        Me.cboPrice.BackColor = System.Drawing.Color.White
        Me.cboPrice.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPrice.Location = New System.Drawing.Point(364, 86)
        Me.cboPrice.Name = "cboPrice"
        Me.cboPrice.Size = New System.Drawing.Size(122, 22)
        Me.cboPrice.SyncWithCurrencyManager = False
        Me.cboPrice.TabIndex = 7
        '
        'cboLowHight
        '
        appearance52.BackColor = System.Drawing.Color.White
        Me.cboLowHight.Appearance = appearance52
        Me.cboLowHight.BackColor = System.Drawing.Color.White
        Me.cboLowHight.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboLowHight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem3.DataValue = "ValueListItem0"
        ValueListItem3.DisplayText = "Thấp hơn"
        ValueListItem4.DataValue = "ValueListItem1"
        ValueListItem4.DisplayText = "Cao hơn"
        Me.cboLowHight.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.cboLowHight.Location = New System.Drawing.Point(227, 86)
        Me.cboLowHight.Name = "cboLowHight"
        Me.cboLowHight.Size = New System.Drawing.Size(126, 22)
        Me.cboLowHight.SyncWithCurrencyManager = False
        Me.cboLowHight.TabIndex = 4
        '
        'txtSID
        '
        Me.txtSID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSID.Location = New System.Drawing.Point(42, 61)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(13, 22)
        Me.txtSID.TabIndex = 43
        Me.txtSID.Visible = False
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.ForeColor = System.Drawing.Color.Black
        Me.lblGroup.Location = New System.Drawing.Point(361, 116)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(61, 13)
        Me.lblGroup.TabIndex = 24
        Me.lblGroup.Text = "Nhóm hàng"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGroup.Visible = False
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent.ForeColor = System.Drawing.Color.Black
        Me.lblPercent.Location = New System.Drawing.Point(9, 88)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(88, 13)
        Me.lblPercent.TabIndex = 24
        Me.lblPercent.Text = "Điều chỉnh giá cả"
        Me.lblPercent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceName
        '
        appearance56.BackColor = System.Drawing.Color.White
        Me.txtPriceName.Appearance = appearance56
        Me.txtPriceName.BackColor = System.Drawing.Color.White
        Me.txtPriceName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriceName.Location = New System.Drawing.Point(105, 36)
        Me.txtPriceName.MaxLength = 50
        Me.txtPriceName.Name = "txtPriceName"
        Me.txtPriceName.Size = New System.Drawing.Size(248, 22)
        Me.txtPriceName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Tên mức giá"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(10, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Loại"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctMenuUnit
        '
        Me.ctMenuUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenuUnit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Import, Me.T_Exports, Me.T_UpdatePrice, Me.T_UpdatePrice2, Me.T_UpdateDis})
        Me.ctMenuUnit.Name = "ContextMenuStrip1"
        Me.ctMenuUnit.Size = New System.Drawing.Size(254, 114)
        '
        'T_Import
        '
        Me.T_Import.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = My.Resources.Resources.import3
        Me.T_Import.Name = "T_Import"
        Me.T_Import.ShortcutKeyDisplayString = "Ctrl+I"
        Me.T_Import.Size = New System.Drawing.Size(253, 22)
        Me.T_Import.Text = "Nhập từ file Excel"
        '
        'T_Exports
        '
        Me.T_Exports.ForeColor = System.Drawing.Color.Navy
        Me.T_Exports.Image = My.Resources.Resources.Excel2002
        Me.T_Exports.Name = "T_Exports"
        Me.T_Exports.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Exports.Size = New System.Drawing.Size(253, 22)
        Me.T_Exports.Text = "Xuất ra file Excel"
        '
        'T_UpdatePrice
        '
        Me.T_UpdatePrice.Name = "T_UpdatePrice"
        Me.T_UpdatePrice.Size = New System.Drawing.Size(253, 22)
        Me.T_UpdatePrice.Text = "Cập nhật giá điều chỉnh bằng giá bán"
        '
        'T_UpdatePrice2
        '
        Me.T_UpdatePrice2.Name = "T_UpdatePrice2"
        Me.T_UpdatePrice2.Size = New System.Drawing.Size(253, 22)
        Me.T_UpdatePrice2.Text = "Cập nhật giá điều chỉnh bằng giá mua"
        '
        'T_UpdateDis
        '
        Me.T_UpdateDis.Name = "T_UpdateDis"
        Me.T_UpdateDis.Size = New System.Drawing.Size(253, 22)
        Me.T_UpdateDis.Text = "Cập nhật chiết khấu"
        '
        'FrmNewPriceLevel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(890, 599)
        Me.Controls.Add(Me.group2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewPriceLevel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.group2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.group2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.grProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.group1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.group1.ResumeLayout(False)
        Me.group1.PerformLayout()
        CType(Me.cboBranch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLowHight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriceName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuUnit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    End Class
