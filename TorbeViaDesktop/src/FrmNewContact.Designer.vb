Partial Class FrmNewContact
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab2 = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grbProduct1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboDepartment = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboPosition = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtContact_ID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtFax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboDistrict = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboProvince = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboNation = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridObject = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenuObject = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNote = New System.Windows.Forms.RichTextBox
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnSaveClose = New Infragistics.Win.Misc.UltraButton
        Me.btnClose = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProduct1.SuspendLayout()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.cboDistrict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProvince, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuObject.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.grbProduct1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(646, 311)
        '
        'grbProduct1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.grbProduct1.Appearance = Appearance2
        Me.grbProduct1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance90.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProduct1.ContentAreaAppearance = Appearance90
        Me.grbProduct1.Controls.Add(Me.cboType)
        Me.grbProduct1.Controls.Add(Me.Label14)
        Me.grbProduct1.Controls.Add(Me.cboDepartment)
        Me.grbProduct1.Controls.Add(Me.txtIDSort)
        Me.grbProduct1.Controls.Add(Me.Label3)
        Me.grbProduct1.Controls.Add(Me.cboPosition)
        Me.grbProduct1.Controls.Add(Me.Label5)
        Me.grbProduct1.Controls.Add(Me.txtSID)
        Me.grbProduct1.Controls.Add(Me.txtName)
        Me.grbProduct1.Controls.Add(Me.txtContact_ID)
        Me.grbProduct1.Controls.Add(Me.Label2)
        Me.grbProduct1.Controls.Add(Me.Label1)
        Me.grbProduct1.Location = New System.Drawing.Point(8, 3)
        Me.grbProduct1.Name = "grbProduct1"
        Me.grbProduct1.Size = New System.Drawing.Size(384, 152)
        Me.grbProduct1.TabIndex = 0
        Me.grbProduct1.Text = "Thông tin bắt buộc"
        '
        'cboType
        '
        Me.cboType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboType.DisplayLayout.Appearance = Appearance31
        Me.cboType.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboType.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.cboType.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance50
        Me.cboType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboType.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.cboType.DisplayLayout.MaxColScrollRegions = 1
        Me.cboType.DisplayLayout.MaxRowScrollRegions = 1
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboType.DisplayLayout.Override.ActiveCellAppearance = Appearance33
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboType.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.cboType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.cboType.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboType.DisplayLayout.Override.CellAppearance = Appearance36
        Me.cboType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboType.DisplayLayout.Override.CellPadding = 0
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.cboType.DisplayLayout.Override.GroupByRowAppearance = Appearance37
        Appearance42.TextHAlignAsString = "Left"
        Me.cboType.DisplayLayout.Override.HeaderAppearance = Appearance42
        Me.cboType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cboType.DisplayLayout.Override.RowAppearance = Appearance26
        Me.cboType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.cboType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboType.Location = New System.Drawing.Point(129, 71)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(250, 23)
        Me.cboType.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(17, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Loại người liên hệ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDepartment
        '
        Me.cboDepartment.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboDepartment.DisplayLayout.Appearance = Appearance54
        Me.cboDepartment.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboDepartment.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboDepartment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDepartment.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDepartment.DisplayLayout.GroupByBox.Appearance = Appearance61
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDepartment.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance69
        Me.cboDepartment.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance52.BackColor2 = System.Drawing.SystemColors.Control
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDepartment.DisplayLayout.GroupByBox.PromptAppearance = Appearance52
        Me.cboDepartment.DisplayLayout.MaxColScrollRegions = 1
        Me.cboDepartment.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboDepartment.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboDepartment.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.cboDepartment.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboDepartment.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Me.cboDepartment.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Appearance67.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboDepartment.DisplayLayout.Override.CellAppearance = Appearance67
        Me.cboDepartment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboDepartment.DisplayLayout.Override.CellPadding = 0
        Appearance62.BackColor = System.Drawing.SystemColors.Control
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDepartment.DisplayLayout.Override.GroupByRowAppearance = Appearance62
        Appearance64.TextHAlignAsString = "Left"
        Me.cboDepartment.DisplayLayout.Override.HeaderAppearance = Appearance64
        Me.cboDepartment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboDepartment.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.cboDepartment.DisplayLayout.Override.RowAppearance = Appearance71
        Me.cboDepartment.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboDepartment.DisplayLayout.Override.TemplateAddRowAppearance = Appearance70
        Me.cboDepartment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboDepartment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboDepartment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboDepartment.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboDepartment.Location = New System.Drawing.Point(129, 129)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(250, 23)
        Me.cboDepartment.TabIndex = 9
        '
        'txtIDSort
        '
        Me.txtIDSort.Location = New System.Drawing.Point(344, 16)
        Me.txtIDSort.MaxLength = 50
        Me.txtIDSort.Name = "txtIDSort"
        Me.txtIDSort.ReadOnly = True
        Me.txtIDSort.Size = New System.Drawing.Size(35, 22)
        Me.txtIDSort.TabIndex = 11
        Me.txtIDSort.Text = "0"
        Me.txtIDSort.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Bộ phận"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosition
        '
        Me.cboPosition.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPosition.DisplayLayout.Appearance = Appearance72
        Me.cboPosition.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboPosition.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboPosition.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPosition.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance82.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance82.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPosition.DisplayLayout.GroupByBox.Appearance = Appearance82
        Appearance120.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPosition.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance120
        Me.cboPosition.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance121.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance121.BackColor2 = System.Drawing.SystemColors.Control
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance121.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPosition.DisplayLayout.GroupByBox.PromptAppearance = Appearance121
        Me.cboPosition.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPosition.DisplayLayout.MaxRowScrollRegions = 1
        Appearance113.BackColor = System.Drawing.SystemColors.Window
        Appearance113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPosition.DisplayLayout.Override.ActiveCellAppearance = Appearance113
        Appearance115.BackColor = System.Drawing.SystemColors.Highlight
        Appearance115.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPosition.DisplayLayout.Override.ActiveRowAppearance = Appearance115
        Me.cboPosition.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPosition.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Me.cboPosition.DisplayLayout.Override.CardAreaAppearance = Appearance99
        Appearance107.BorderColor = System.Drawing.Color.Silver
        Appearance107.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPosition.DisplayLayout.Override.CellAppearance = Appearance107
        Me.cboPosition.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPosition.DisplayLayout.Override.CellPadding = 0
        Appearance108.BackColor = System.Drawing.SystemColors.Control
        Appearance108.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance108.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance108.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPosition.DisplayLayout.Override.GroupByRowAppearance = Appearance108
        Appearance110.TextHAlignAsString = "Left"
        Me.cboPosition.DisplayLayout.Override.HeaderAppearance = Appearance110
        Me.cboPosition.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPosition.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance111.BackColor = System.Drawing.SystemColors.Window
        Appearance111.BorderColor = System.Drawing.Color.Silver
        Me.cboPosition.DisplayLayout.Override.RowAppearance = Appearance111
        Me.cboPosition.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance112.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPosition.DisplayLayout.Override.TemplateAddRowAppearance = Appearance112
        Me.cboPosition.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPosition.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPosition.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPosition.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPosition.Location = New System.Drawing.Point(129, 100)
        Me.cboPosition.Name = "cboPosition"
        Me.cboPosition.Size = New System.Drawing.Size(250, 23)
        Me.cboPosition.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Chức vụ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSID
        '
        Me.txtSID.Location = New System.Drawing.Point(285, 16)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(53, 22)
        Me.txtSID.TabIndex = 10
        Me.txtSID.Visible = False
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(129, 44)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(250, 22)
        Me.txtName.TabIndex = 3
        '
        'txtContact_ID
        '
        Me.txtContact_ID.Location = New System.Drawing.Point(129, 16)
        Me.txtContact_ID.MaxLength = 50
        Me.txtContact_ID.Name = "txtContact_ID"
        Me.txtContact_ID.Size = New System.Drawing.Size(150, 22)
        Me.txtContact_ID.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tên người liên hệ (*)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mã người liên hệ (*)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraGroupBox2
        '
        Appearance94.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance94
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance98.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance98
        Me.UltraGroupBox2.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox2.Controls.Add(Me.txtFax)
        Me.UltraGroupBox2.Controls.Add(Me.txtPhone2)
        Me.UltraGroupBox2.Controls.Add(Me.txtPhone1)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Controls.Add(Me.Label8)
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Controls.Add(Me.Label6)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(398, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(243, 152)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Thông tin liên lạc"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(89, 101)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(154, 22)
        Me.txtEmail.TabIndex = 7
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(89, 72)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(154, 22)
        Me.txtFax.TabIndex = 5
        '
        'txtPhone2
        '
        Me.txtPhone2.Location = New System.Drawing.Point(89, 44)
        Me.txtPhone2.MaxLength = 50
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.Size = New System.Drawing.Size(154, 22)
        Me.txtPhone2.TabIndex = 3
        '
        'txtPhone1
        '
        Me.txtPhone1.Location = New System.Drawing.Point(89, 16)
        Me.txtPhone1.MaxLength = 50
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(154, 22)
        Me.txtPhone1.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Email"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Fax"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Điện thoại 2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Điện thoại 1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraGroupBox5
        '
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance93
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance20.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance20
        Me.UltraGroupBox5.Controls.Add(Me.cboDistrict)
        Me.UltraGroupBox5.Controls.Add(Me.Label13)
        Me.UltraGroupBox5.Controls.Add(Me.cboProvince)
        Me.UltraGroupBox5.Controls.Add(Me.Label12)
        Me.UltraGroupBox5.Controls.Add(Me.cboNation)
        Me.UltraGroupBox5.Controls.Add(Me.Label11)
        Me.UltraGroupBox5.Controls.Add(Me.txtAddress)
        Me.UltraGroupBox5.Controls.Add(Me.Label10)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(8, 156)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(633, 151)
        Me.UltraGroupBox5.TabIndex = 2
        Me.UltraGroupBox5.Text = "Địa chỉ"
        '
        'cboDistrict
        '
        Me.cboDistrict.AutoEdit = False
        Me.cboDistrict.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Appearance73.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboDistrict.DisplayLayout.Appearance = Appearance73
        Me.cboDistrict.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.cboDistrict.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboDistrict.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDistrict.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance75.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDistrict.DisplayLayout.GroupByBox.Appearance = Appearance75
        Appearance74.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDistrict.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance74
        Me.cboDistrict.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance76.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance76.BackColor2 = System.Drawing.SystemColors.Control
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance76.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDistrict.DisplayLayout.GroupByBox.PromptAppearance = Appearance76
        Me.cboDistrict.DisplayLayout.MaxColScrollRegions = 1
        Me.cboDistrict.DisplayLayout.MaxRowScrollRegions = 1
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboDistrict.DisplayLayout.Override.ActiveCellAppearance = Appearance77
        Appearance78.BackColor = System.Drawing.SystemColors.Highlight
        Appearance78.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboDistrict.DisplayLayout.Override.ActiveRowAppearance = Appearance78
        Me.cboDistrict.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboDistrict.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Me.cboDistrict.DisplayLayout.Override.CardAreaAppearance = Appearance79
        Appearance80.BorderColor = System.Drawing.Color.Silver
        Appearance80.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboDistrict.DisplayLayout.Override.CellAppearance = Appearance80
        Me.cboDistrict.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboDistrict.DisplayLayout.Override.CellPadding = 0
        Appearance81.BackColor = System.Drawing.SystemColors.Control
        Appearance81.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance81.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDistrict.DisplayLayout.Override.GroupByRowAppearance = Appearance81
        Appearance4.TextHAlignAsString = "Left"
        Me.cboDistrict.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.cboDistrict.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboDistrict.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboDistrict.DisplayLayout.Override.RowAppearance = Appearance6
        Me.cboDistrict.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboDistrict.DisplayLayout.Override.TemplateAddRowAppearance = Appearance86
        Me.cboDistrict.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboDistrict.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboDistrict.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboDistrict.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboDistrict.Location = New System.Drawing.Point(129, 121)
        Me.cboDistrict.Name = "cboDistrict"
        Me.cboDistrict.Size = New System.Drawing.Size(250, 23)
        Me.cboDistrict.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 123)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Quận - Huyện"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboProvince
        '
        Me.cboProvince.AutoEdit = False
        Me.cboProvince.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboProvince.DisplayLayout.Appearance = Appearance83
        Me.cboProvince.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        Me.cboProvince.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboProvince.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboProvince.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance85.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance85.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance85.BorderColor = System.Drawing.SystemColors.Window
        Me.cboProvince.DisplayLayout.GroupByBox.Appearance = Appearance85
        Appearance84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboProvince.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance84
        Me.cboProvince.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboProvince.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.cboProvince.DisplayLayout.MaxColScrollRegions = 1
        Me.cboProvince.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboProvince.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboProvince.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.cboProvince.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboProvince.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.cboProvince.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboProvince.DisplayLayout.Override.CellAppearance = Appearance87
        Me.cboProvince.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboProvince.DisplayLayout.Override.CellPadding = 0
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.cboProvince.DisplayLayout.Override.GroupByRowAppearance = Appearance88
        Appearance89.TextHAlignAsString = "Left"
        Me.cboProvince.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.cboProvince.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboProvince.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cboProvince.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cboProvince.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance91.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboProvince.DisplayLayout.Override.TemplateAddRowAppearance = Appearance91
        Me.cboProvince.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboProvince.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboProvince.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboProvince.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboProvince.Location = New System.Drawing.Point(129, 92)
        Me.cboProvince.Name = "cboProvince"
        Me.cboProvince.Size = New System.Drawing.Size(250, 23)
        Me.cboProvince.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 95)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Tỉnh thành"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboNation
        '
        Me.cboNation.AutoEdit = False
        Me.cboNation.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboNation.DisplayLayout.Appearance = Appearance92
        Me.cboNation.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboNation.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboNation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNation.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNation.DisplayLayout.GroupByBox.Appearance = Appearance12
        Appearance95.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNation.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance95
        Me.cboNation.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance96.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance96.BackColor2 = System.Drawing.SystemColors.Control
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNation.DisplayLayout.GroupByBox.PromptAppearance = Appearance96
        Me.cboNation.DisplayLayout.MaxColScrollRegions = 1
        Me.cboNation.DisplayLayout.MaxRowScrollRegions = 1
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboNation.DisplayLayout.Override.ActiveCellAppearance = Appearance97
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboNation.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.cboNation.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboNation.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.cboNation.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance100.BorderColor = System.Drawing.Color.Silver
        Appearance100.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboNation.DisplayLayout.Override.CellAppearance = Appearance100
        Me.cboNation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboNation.DisplayLayout.Override.CellPadding = 0
        Appearance101.BackColor = System.Drawing.SystemColors.Control
        Appearance101.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance101.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance101.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNation.DisplayLayout.Override.GroupByRowAppearance = Appearance101
        Appearance102.TextHAlignAsString = "Left"
        Me.cboNation.DisplayLayout.Override.HeaderAppearance = Appearance102
        Me.cboNation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboNation.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Me.cboNation.DisplayLayout.Override.RowAppearance = Appearance103
        Me.cboNation.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance104.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboNation.DisplayLayout.Override.TemplateAddRowAppearance = Appearance104
        Me.cboNation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboNation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboNation.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboNation.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboNation.Location = New System.Drawing.Point(129, 63)
        Me.cboNation.Name = "cboNation"
        Me.cboNation.Size = New System.Drawing.Size(250, 23)
        Me.cboNation.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Quốc gia"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(129, 18)
        Me.txtAddress.MaxLength = 1024
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(504, 39)
        Me.txtAddress.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Địa chỉ"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.GridObject)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(646, 311)
        '
        'GridObject
        '
        Me.GridObject.ContextMenuStrip = Me.ctMenuObject
        Appearance15.BackColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Appearance = Appearance15
        Me.GridObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance109.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance109
        Me.GridObject.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridObject.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridObject.DisplayLayout.GroupByBox.Hidden = True
        Me.GridObject.DisplayLayout.InterBandSpacing = 10
        Me.GridObject.DisplayLayout.MaxColScrollRegions = 1
        Me.GridObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance106.BackColor = System.Drawing.Color.RoyalBlue
        Appearance106.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance106.FontData.BoldAsString = "True"
        Appearance106.ForeColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Override.ActiveRowAppearance = Appearance106
        Me.GridObject.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridObject.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance105.BackColor = System.Drawing.Color.Transparent
        Me.GridObject.DisplayLayout.Override.CardAreaAppearance = Appearance105
        Me.GridObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridObject.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridObject.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridObject.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridObject.DisplayLayout.Override.FilterRowAppearance = Appearance16
        Me.GridObject.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance18.BackColor = System.Drawing.Color.AliceBlue
        Appearance18.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridObject.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.GridObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance19.BackColor = System.Drawing.Color.AliceBlue
        Me.GridObject.DisplayLayout.Override.RowAlternateAppearance = Appearance19
        Appearance21.BackColor = System.Drawing.Color.AliceBlue
        Appearance21.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridObject.DisplayLayout.Override.RowSelectorAppearance = Appearance21
        Me.GridObject.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridObject.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.GridObject.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.GridObject.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridObject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridObject.Location = New System.Drawing.Point(0, 0)
        Me.GridObject.Name = "GridObject"
        Me.GridObject.Size = New System.Drawing.Size(646, 311)
        Me.GridObject.TabIndex = 0
        '
        'ctMenuObject
        '
        Me.ctMenuObject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_DEL})
        Me.ctMenuObject.Name = "ContextMenuStrip1"
        Me.ctMenuObject.Size = New System.Drawing.Size(129, 48)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Name = "T_Add"
        Me.T_Add.Size = New System.Drawing.Size(128, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.Size = New System.Drawing.Size(128, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(646, 311)
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(0, 0)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(646, 311)
        Me.txtNote.TabIndex = 0
        Me.txtNote.Text = ""
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(898, 528)
        '
        'UltraLabel1
        '
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.SizeInPoints = 14.0!
        Appearance24.Image = My.Resources.Resources.Nhan_Vien
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance24
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(650, 46)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "NGƯỜI LIÊN HỆ"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Me.UltraGroupBox1.Controls.Add(Me.btnSaveClose)
        Me.UltraGroupBox1.Controls.Add(Me.btnClose)
        Me.UltraGroupBox1.Controls.Add(Me.btnSave)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 380)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(650, 36)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnSaveClose
        '
        Appearance17.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance17.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.Image = My.Resources.Resources.disk_yellow
        Me.btnSaveClose.Appearance = Appearance17
        Me.btnSaveClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnSaveClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance25.BackColor = System.Drawing.Color.Yellow
        Appearance25.BackColor2 = System.Drawing.Color.White
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnSaveClose.HotTrackAppearance = Appearance25
        Me.btnSaveClose.Location = New System.Drawing.Point(314, 6)
        Me.btnSaveClose.Name = "btnSaveClose"
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance27.BackColor2 = System.Drawing.Color.White
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnSaveClose.PressedAppearance = Appearance27
        Me.btnSaveClose.Size = New System.Drawing.Size(133, 25)
        Me.btnSaveClose.TabIndex = 10
        Me.btnSaveClose.Text = "Lưu và Thoát (F4)"
        Me.ToolTip1.SetToolTip(Me.btnSaveClose, "F4")
        Me.btnSaveClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSaveClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnClose
        '
        Appearance30.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance30.BackColor2 = System.Drawing.Color.White
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance30.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.Black
        Appearance30.Image = My.Resources.Resources.cancl_32
        Me.btnClose.Appearance = Appearance30
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance32.BackColor = System.Drawing.Color.Yellow
        Appearance32.BackColor2 = System.Drawing.Color.White
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnClose.HotTrackAppearance = Appearance32
        Me.btnClose.Location = New System.Drawing.Point(541, 6)
        Me.btnClose.Name = "btnClose"
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.White
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnClose.PressedAppearance = Appearance55
        Me.btnClose.Size = New System.Drawing.Size(102, 25)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Thoát(ESC)"
        Me.ToolTip1.SetToolTip(Me.btnClose, "Esc")
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSave
        '
        Appearance47.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance47.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.Image = My.Resources.Resources.disk_blue
        Me.btnSave.Appearance = Appearance47
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance34.BackColor = System.Drawing.Color.Yellow
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnSave.HotTrackAppearance = Appearance34
        Me.btnSave.Location = New System.Drawing.Point(452, 6)
        Me.btnSave.Name = "btnSave"
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.White
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnSave.PressedAppearance = Appearance40
        Me.btnSave.Size = New System.Drawing.Size(85, 25)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Lưu(F2)"
        Me.ToolTip1.SetToolTip(Me.btnSave, "F2")
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(898, 528)
        '
        'UltraTabControl1
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance38
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 46)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(650, 334)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.UltraTabControl1.TabIndex = 1
        UltraTab1.Key = "001"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Thông tin chính"
        UltraTab2.Key = "002"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Thông tin khách hàng - nhà cung cấp"
        UltraTab2.Visible = False
        UltraTab3.Key = "003"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Ghi chú"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(646, 311)
        '
        'FrmNewContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(650, 416)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewContact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProduct1.ResumeLayout(False)
        Me.grbProduct1.PerformLayout()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact_ID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.cboDistrict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProvince, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuObject.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
