Partial Class FrmProductInstock
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbOver = New System.Windows.Forms.Label()
        Me.lbLow = New System.Windows.Forms.Label()
        Me.cmbStore = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnDetailFIFO = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.optViewAll = New System.Windows.Forms.RadioButton()
        Me.optViewProXuatNhap = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pictonduoi = New System.Windows.Forms.PictureBox()
        Me.Pictonvuot = New System.Windows.Forms.PictureBox()
        Me.cboState = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LinkKhoHang = New System.Windows.Forms.LinkLabel()
        Me.LinkNhomHang = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Del = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Task = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_UpdatePrice = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NewPurchaseImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NewImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Quote = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NewPurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_NewOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_TranStore = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GridExport = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GridDetail = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbKho = New System.Windows.Forms.Label()
        Me.bntPrint = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grdInstock_FIFO = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Pictonduoi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pictonvuot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboState, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdInstock_FIFO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance60.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.FontData.SizeInPoints = 14.0!
        Appearance60.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ThongKeHangToan
        Appearance60.TextHAlignAsString = "Left"
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance60
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1017, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Hàng tồn"
        '
        'lbOver
        '
        Me.lbOver.AutoSize = True
        Me.lbOver.BackColor = System.Drawing.Color.Transparent
        Me.lbOver.Location = New System.Drawing.Point(34, 6)
        Me.lbOver.Name = "lbOver"
        Me.lbOver.Size = New System.Drawing.Size(97, 13)
        Me.lbOver.TabIndex = 4
        Me.lbOver.Text = "Tồn vượt định mức"
        '
        'lbLow
        '
        Me.lbLow.AutoSize = True
        Me.lbLow.BackColor = System.Drawing.Color.Transparent
        Me.lbLow.Location = New System.Drawing.Point(158, 6)
        Me.lbLow.Name = "lbLow"
        Me.lbLow.Size = New System.Drawing.Size(95, 13)
        Me.lbLow.TabIndex = 5
        Me.lbLow.Text = "Tồn dưới định mức"
        '
        'cmbStore
        '
        Me.cmbStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStore.DisplayLayout.Appearance = Appearance2
        Me.cmbStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cmbStore.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cmbStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cmbStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.cmbStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStore.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStore.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.cmbStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStore.DisplayLayout.Override.CellAppearance = Appearance11
        Me.cmbStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cmbStore.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStore.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Left"
        Me.cmbStore.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.cmbStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cmbStore.DisplayLayout.Override.RowAppearance = Appearance4
        Me.cmbStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.cmbStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbStore.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbStore.Location = New System.Drawing.Point(75, 18)
        Me.cmbStore.Name = "cmbStore"
        Me.cmbStore.Size = New System.Drawing.Size(250, 23)
        Me.cmbStore.TabIndex = 1
        '
        'cboGroup
        '
        Me.cboGroup.AutoEdit = False
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance14
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance23
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BackColor2 = System.Drawing.SystemColors.Control
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance24
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance26
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Appearance27.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance27
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance28.BackColor = System.Drawing.SystemColors.Control
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance28
        Appearance29.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance30
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Location = New System.Drawing.Point(75, 46)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(250, 23)
        Me.cboGroup.TabIndex = 3
        '
        'UltraGroupBox2
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance32
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularDocument
        Appearance16.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance16
        Me.UltraGroupBox2.Controls.Add(Me.btnDetailFIFO)
        Me.UltraGroupBox2.Controls.Add(Me.Panel2)
        Me.UltraGroupBox2.Controls.Add(Me.Panel1)
        Me.UltraGroupBox2.Controls.Add(Me.cboState)
        Me.UltraGroupBox2.Controls.Add(Me.LinkKhoHang)
        Me.UltraGroupBox2.Controls.Add(Me.LinkNhomHang)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.cmbStore)
        Me.UltraGroupBox2.Controls.Add(Me.cboGroup)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Appearance1.FontData.BoldAsString = "True"
        Me.UltraGroupBox2.HeaderAppearance = Appearance1
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(1003, 75)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Điều kiện lọc"
        '
        'btnDetailFIFO
        '
        Me.btnDetailFIFO.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetailFIFO.ForeColor = System.Drawing.Color.Navy
        Me.btnDetailFIFO.Location = New System.Drawing.Point(845, 14)
        Me.btnDetailFIFO.Name = "btnDetailFIFO"
        Me.btnDetailFIFO.Size = New System.Drawing.Size(87, 55)
        Me.btnDetailFIFO.TabIndex = 10
        Me.btnDetailFIFO.Text = "Xem chi tiết theo FIFO"
        Me.btnDetailFIFO.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optViewAll)
        Me.Panel2.Controls.Add(Me.optViewProXuatNhap)
        Me.Panel2.Location = New System.Drawing.Point(598, 14)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(241, 55)
        Me.Panel2.TabIndex = 9
        '
        'optViewAll
        '
        Me.optViewAll.AutoSize = True
        Me.optViewAll.BackColor = System.Drawing.Color.Cornsilk
        Me.optViewAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optViewAll.ForeColor = System.Drawing.Color.Maroon
        Me.optViewAll.Location = New System.Drawing.Point(3, 28)
        Me.optViewAll.Name = "optViewAll"
        Me.optViewAll.Size = New System.Drawing.Size(145, 17)
        Me.optViewAll.TabIndex = 0
        Me.optViewAll.Text = "Thể hiện tất cả mặt hàng"
        Me.optViewAll.UseVisualStyleBackColor = False
        '
        'optViewProXuatNhap
        '
        Me.optViewProXuatNhap.AutoSize = True
        Me.optViewProXuatNhap.BackColor = System.Drawing.Color.Cornsilk
        Me.optViewProXuatNhap.Checked = True
        Me.optViewProXuatNhap.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optViewProXuatNhap.ForeColor = System.Drawing.Color.Maroon
        Me.optViewProXuatNhap.Location = New System.Drawing.Point(3, 2)
        Me.optViewProXuatNhap.Name = "optViewProXuatNhap"
        Me.optViewProXuatNhap.Size = New System.Drawing.Size(220, 17)
        Me.optViewProXuatNhap.TabIndex = 1
        Me.optViewProXuatNhap.TabStop = True
        Me.optViewProXuatNhap.Text = "Thể hiện mặt hàng phát sinh xuất - nhập"
        Me.optViewProXuatNhap.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Pictonduoi)
        Me.Panel1.Controls.Add(Me.lbLow)
        Me.Panel1.Controls.Add(Me.lbOver)
        Me.Panel1.Controls.Add(Me.Pictonvuot)
        Me.Panel1.Location = New System.Drawing.Point(331, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(258, 27)
        Me.Panel1.TabIndex = 6
        '
        'Pictonduoi
        '
        Me.Pictonduoi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pictonduoi.Location = New System.Drawing.Point(131, 1)
        Me.Pictonduoi.Name = "Pictonduoi"
        Me.Pictonduoi.Size = New System.Drawing.Size(25, 23)
        Me.Pictonduoi.TabIndex = 6
        Me.Pictonduoi.TabStop = False
        '
        'Pictonvuot
        '
        Me.Pictonvuot.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pictonvuot.Location = New System.Drawing.Point(8, 1)
        Me.Pictonvuot.Name = "Pictonvuot"
        Me.Pictonvuot.Size = New System.Drawing.Size(25, 23)
        Me.Pictonvuot.TabIndex = 6
        Me.Pictonvuot.TabStop = False
        '
        'cboState
        '
        Me.cboState.AutoSize = False
        Me.cboState.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.Location = New System.Drawing.Point(422, 14)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(167, 23)
        Me.cboState.SyncWithCurrencyManager = False
        Me.cboState.TabIndex = 8
        '
        'LinkKhoHang
        '
        Me.LinkKhoHang.AutoSize = True
        Me.LinkKhoHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkKhoHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkKhoHang.Location = New System.Drawing.Point(4, 20)
        Me.LinkKhoHang.Name = "LinkKhoHang"
        Me.LinkKhoHang.Size = New System.Drawing.Size(52, 13)
        Me.LinkKhoHang.TabIndex = 7
        Me.LinkKhoHang.TabStop = True
        Me.LinkKhoHang.Text = "Kho hàng"
        '
        'LinkNhomHang
        '
        Me.LinkNhomHang.AutoSize = True
        Me.LinkNhomHang.BackColor = System.Drawing.Color.Transparent
        Me.LinkNhomHang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkNhomHang.Location = New System.Drawing.Point(4, 48)
        Me.LinkNhomHang.Name = "LinkNhomHang"
        Me.LinkNhomHang.Size = New System.Drawing.Size(61, 13)
        Me.LinkNhomHang.TabIndex = 7
        Me.LinkNhomHang.TabStop = True
        Me.LinkNhomHang.Text = "Nhóm hàng"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(360, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Trạng thái"
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_Add, Me.T_Del, Me.ToolStripSeparator2, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripSeparator1, Me.T_Layout, Me.T_Search, Me.T_Export, Me.ToolStripSeparator3, Me.T_Task})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(186, 220)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_View.Size = New System.Drawing.Size(185, 22)
        Me.T_View.Text = "&Xem/Hiệu chỉnh"
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_add
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(185, 22)
        Me.T_Add.Text = "&Thêm mới"
        '
        'T_Del
        '
        Me.T_Del.ForeColor = System.Drawing.Color.Navy
        Me.T_Del.Image = Global.TorbeVia.Desktop.My.Resources.Resources.delete1
        Me.T_Del.Name = "T_Del"
        Me.T_Del.ShortcutKeyDisplayString = "Del"
        Me.T_Del.Size = New System.Drawing.Size(185, 22)
        Me.T_Del.Text = "Xóa"
        Me.T_Del.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(182, 6)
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(182, 6)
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
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(185, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(182, 6)
        '
        'T_Task
        '
        Me.T_Task.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_UpdatePrice, Me.T_Import, Me.T_Order, Me.T_TranStore})
        Me.T_Task.ForeColor = System.Drawing.Color.Navy
        Me.T_Task.Name = "T_Task"
        Me.T_Task.Size = New System.Drawing.Size(185, 22)
        Me.T_Task.Text = "Nghiệp vụ"
        '
        'T_UpdatePrice
        '
        Me.T_UpdatePrice.ForeColor = System.Drawing.Color.Navy
        Me.T_UpdatePrice.Image = Global.TorbeVia.Desktop.My.Resources.Resources.CapNhatGiaHang
        Me.T_UpdatePrice.Name = "T_UpdatePrice"
        Me.T_UpdatePrice.Size = New System.Drawing.Size(135, 22)
        Me.T_UpdatePrice.Text = "Cập nhật giá"
        '
        'T_Import
        '
        Me.T_Import.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_NewPurchaseImport, Me.T_NewImport})
        Me.T_Import.ForeColor = System.Drawing.Color.Navy
        Me.T_Import.Image = Global.TorbeVia.Desktop.My.Resources.Resources.dichvu3232
        Me.T_Import.Name = "T_Import"
        Me.T_Import.Size = New System.Drawing.Size(135, 22)
        Me.T_Import.Text = "Mua hàng"
        '
        'T_NewPurchaseImport
        '
        Me.T_NewPurchaseImport.ForeColor = System.Drawing.Color.Navy
        Me.T_NewPurchaseImport.Image = Global.TorbeVia.Desktop.My.Resources.Resources.index_add
        Me.T_NewPurchaseImport.Name = "T_NewPurchaseImport"
        Me.T_NewPurchaseImport.Size = New System.Drawing.Size(126, 22)
        Me.T_NewPurchaseImport.Text = "Đặt hàng"
        '
        'T_NewImport
        '
        Me.T_NewImport.ForeColor = System.Drawing.Color.Navy
        Me.T_NewImport.Image = Global.TorbeVia.Desktop.My.Resources.Resources.PhieuNhapMua
        Me.T_NewImport.Name = "T_NewImport"
        Me.T_NewImport.Size = New System.Drawing.Size(126, 22)
        Me.T_NewImport.Text = "Nhập hàng"
        '
        'T_Order
        '
        Me.T_Order.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Quote, Me.T_NewPurchaseOrder, Me.T_NewOrder})
        Me.T_Order.ForeColor = System.Drawing.Color.Navy
        Me.T_Order.Image = Global.TorbeVia.Desktop.My.Resources.Resources.sales32
        Me.T_Order.Name = "T_Order"
        Me.T_Order.Size = New System.Drawing.Size(135, 22)
        Me.T_Order.Text = "Bán hàng"
        '
        'T_Quote
        '
        Me.T_Quote.ForeColor = System.Drawing.Color.Navy
        Me.T_Quote.Image = Global.TorbeVia.Desktop.My.Resources.Resources.PhieuBaoGia01
        Me.T_Quote.Name = "T_Quote"
        Me.T_Quote.Size = New System.Drawing.Size(123, 22)
        Me.T_Quote.Text = "Báo giá"
        '
        'T_NewPurchaseOrder
        '
        Me.T_NewPurchaseOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_NewPurchaseOrder.Image = Global.TorbeVia.Desktop.My.Resources.Resources.DatHangXuat
        Me.T_NewPurchaseOrder.Name = "T_NewPurchaseOrder"
        Me.T_NewPurchaseOrder.Size = New System.Drawing.Size(123, 22)
        Me.T_NewPurchaseOrder.Text = "Đặt hàng"
        '
        'T_NewOrder
        '
        Me.T_NewOrder.ForeColor = System.Drawing.Color.Navy
        Me.T_NewOrder.Image = Global.TorbeVia.Desktop.My.Resources.Resources.PX_HangBan
        Me.T_NewOrder.Name = "T_NewOrder"
        Me.T_NewOrder.Size = New System.Drawing.Size(123, 22)
        Me.T_NewOrder.Text = "Xuất hàng"
        '
        'T_TranStore
        '
        Me.T_TranStore.ForeColor = System.Drawing.Color.Navy
        Me.T_TranStore.Image = Global.TorbeVia.Desktop.My.Resources.Resources.PhieuXuatChuyenKho
        Me.T_TranStore.Name = "T_TranStore"
        Me.T_TranStore.Size = New System.Drawing.Size(135, 22)
        Me.T_TranStore.Text = "Chuyển kho"
        '
        'Grid
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance15
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance33
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.RoyalBlue
        Appearance35.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.None
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance37
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance38.BackColor = System.Drawing.Color.AliceBlue
        Appearance38.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.TextHAlignAsString = "Left"
        Appearance38.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance39.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.Color.AliceBlue
        Appearance40.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance40
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance41
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(3, 78)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(1003, 490)
        Me.Grid.TabIndex = 5
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 23)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1017, 597)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Grid)
        Me.TabPage1.Controls.Add(Me.UltraGroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1009, 571)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Tổng hợp"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GridExport)
        Me.TabPage2.Controls.Add(Me.GridDetail)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1009, 571)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Chi tiết theo kho"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GridExport
        '
        Appearance83.BackColor = System.Drawing.Color.White
        Me.GridExport.DisplayLayout.Appearance = Appearance83
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance69.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance69
        Me.GridExport.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridExport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridExport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridExport.DisplayLayout.InterBandSpacing = 10
        Me.GridExport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridExport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridExport.DisplayLayout.Override.ActiveCellAppearance = Appearance70
        Appearance71.BackColor = System.Drawing.Color.RoyalBlue
        Appearance71.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.ForeColor = System.Drawing.Color.White
        Me.GridExport.DisplayLayout.Override.ActiveRowAppearance = Appearance71
        Me.GridExport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridExport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridExport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance72.BackColor = System.Drawing.Color.Transparent
        Me.GridExport.DisplayLayout.Override.CardAreaAppearance = Appearance72
        Me.GridExport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridExport.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridExport.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridExport.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Default]
        Me.GridExport.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridExport.DisplayLayout.Override.FilterRowAppearance = Appearance73
        Me.GridExport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance74.BackColor = System.Drawing.Color.AliceBlue
        Appearance74.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance74.FontData.BoldAsString = "True"
        Appearance74.TextHAlignAsString = "Left"
        Appearance74.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridExport.DisplayLayout.Override.HeaderAppearance = Appearance74
        Me.GridExport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance75.BackColor = System.Drawing.Color.White
        Me.GridExport.DisplayLayout.Override.RowAlternateAppearance = Appearance75
        Appearance76.BackColor = System.Drawing.Color.AliceBlue
        Appearance76.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridExport.DisplayLayout.Override.RowSelectorAppearance = Appearance76
        Me.GridExport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridExport.DisplayLayout.Override.RowSelectorWidth = 20
        Me.GridExport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.ForeColor = System.Drawing.Color.Black
        Me.GridExport.DisplayLayout.Override.SelectedRowAppearance = Appearance77
        Me.GridExport.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridExport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridExport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridExport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridExport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridExport.Location = New System.Drawing.Point(3, 56)
        Me.GridExport.Name = "GridExport"
        Me.GridExport.Size = New System.Drawing.Size(1003, 512)
        Me.GridExport.TabIndex = 7
        Me.GridExport.Visible = False
        '
        'GridDetail
        '
        Appearance81.BackColor = System.Drawing.Color.White
        Me.GridDetail.DisplayLayout.Appearance = Appearance81
        UltraGridBand9.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand9.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand9.Override.RowAppearance = Appearance42
        Me.GridDetail.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.GridDetail.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridDetail.DisplayLayout.GroupByBox.Hidden = True
        Me.GridDetail.DisplayLayout.InterBandSpacing = 10
        Me.GridDetail.DisplayLayout.MaxColScrollRegions = 1
        Me.GridDetail.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridDetail.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.RoyalBlue
        Appearance44.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.White
        Me.GridDetail.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.GridDetail.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridDetail.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridDetail.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.GridDetail.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Me.GridDetail.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridDetail.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridDetail.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridDetail.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.None
        Me.GridDetail.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridDetail.DisplayLayout.Override.FilterRowAppearance = Appearance46
        Me.GridDetail.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance47.BackColor = System.Drawing.Color.AliceBlue
        Appearance47.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridDetail.DisplayLayout.Override.HeaderAppearance = Appearance47
        Me.GridDetail.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance48.BackColor = System.Drawing.Color.White
        Me.GridDetail.DisplayLayout.Override.RowAlternateAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.AliceBlue
        Appearance49.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridDetail.DisplayLayout.Override.RowSelectorAppearance = Appearance49
        Me.GridDetail.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridDetail.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridDetail.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance50.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.ForeColor = System.Drawing.Color.Black
        Me.GridDetail.DisplayLayout.Override.SelectedRowAppearance = Appearance50
        Me.GridDetail.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridDetail.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridDetail.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridDetail.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridDetail.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetail.Location = New System.Drawing.Point(3, 56)
        Me.GridDetail.Name = "GridDetail"
        Me.GridDetail.Size = New System.Drawing.Size(1003, 512)
        Me.GridDetail.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbKho)
        Me.GroupBox1.Controls.Add(Me.bntPrint)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1003, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lbKho
        '
        Me.lbKho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbKho.Location = New System.Drawing.Point(418, 17)
        Me.lbKho.Name = "lbKho"
        Me.lbKho.Size = New System.Drawing.Size(582, 33)
        Me.lbKho.TabIndex = 2
        Me.lbKho.Text = "Chưa chọn kho"
        '
        'bntPrint
        '
        Me.bntPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.bntPrint.Location = New System.Drawing.Point(335, 17)
        Me.bntPrint.Name = "bntPrint"
        Me.bntPrint.Size = New System.Drawing.Size(83, 33)
        Me.bntPrint.TabIndex = 4
        Me.bntPrint.Text = "Print"
        Me.bntPrint.UseVisualStyleBackColor = True
        Me.bntPrint.Visible = False
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button3.Location = New System.Drawing.Point(252, 17)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(83, 33)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Chọn kho"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button4.Location = New System.Drawing.Point(169, 17)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(83, 33)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Chọn nhóm"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button2.Location = New System.Drawing.Point(86, 17)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 33)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Export"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.Location = New System.Drawing.Point(3, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 33)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Refresh"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grdInstock_FIFO)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1009, 571)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Chi tiết tồn theo FIFO"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'grdInstock_FIFO
        '
        Appearance82.BackColor = System.Drawing.Color.White
        Me.grdInstock_FIFO.DisplayLayout.Appearance = Appearance82
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance84.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance84
        Me.grdInstock_FIFO.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdInstock_FIFO.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grdInstock_FIFO.DisplayLayout.GroupByBox.Hidden = True
        Me.grdInstock_FIFO.DisplayLayout.InterBandSpacing = 10
        Me.grdInstock_FIFO.DisplayLayout.MaxColScrollRegions = 1
        Me.grdInstock_FIFO.DisplayLayout.MaxRowScrollRegions = 1
        Appearance85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdInstock_FIFO.DisplayLayout.Override.ActiveCellAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.Color.RoyalBlue
        Appearance86.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.FontData.BoldAsString = "True"
        Appearance86.ForeColor = System.Drawing.Color.White
        Me.grdInstock_FIFO.DisplayLayout.Override.ActiveRowAppearance = Appearance86
        Me.grdInstock_FIFO.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdInstock_FIFO.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdInstock_FIFO.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance87.BackColor = System.Drawing.Color.Transparent
        Me.grdInstock_FIFO.DisplayLayout.Override.CardAreaAppearance = Appearance87
        Me.grdInstock_FIFO.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdInstock_FIFO.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.grdInstock_FIFO.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.grdInstock_FIFO.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Default]
        Me.grdInstock_FIFO.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grdInstock_FIFO.DisplayLayout.Override.FilterRowAppearance = Appearance88
        Me.grdInstock_FIFO.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance5.BackColor = System.Drawing.Color.AliceBlue
        Appearance5.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.grdInstock_FIFO.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.grdInstock_FIFO.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance89.BackColor = System.Drawing.Color.White
        Me.grdInstock_FIFO.DisplayLayout.Override.RowAlternateAppearance = Appearance89
        Appearance90.BackColor = System.Drawing.Color.AliceBlue
        Appearance90.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grdInstock_FIFO.DisplayLayout.Override.RowSelectorAppearance = Appearance90
        Me.grdInstock_FIFO.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdInstock_FIFO.DisplayLayout.Override.RowSelectorWidth = 20
        Me.grdInstock_FIFO.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance91.ForeColor = System.Drawing.Color.Black
        Me.grdInstock_FIFO.DisplayLayout.Override.SelectedRowAppearance = Appearance91
        Me.grdInstock_FIFO.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdInstock_FIFO.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grdInstock_FIFO.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdInstock_FIFO.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdInstock_FIFO.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grdInstock_FIFO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdInstock_FIFO.Location = New System.Drawing.Point(0, 0)
        Me.grdInstock_FIFO.Name = "grdInstock_FIFO"
        Me.grdInstock_FIFO.Size = New System.Drawing.Size(1009, 571)
        Me.grdInstock_FIFO.TabIndex = 8
        '
        'FrmProductInstock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1017, 620)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FrmProductInstock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        CType(Me.cmbStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Pictonduoi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pictonvuot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboState, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdInstock_FIFO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
