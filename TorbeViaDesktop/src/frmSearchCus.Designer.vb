Partial Class frmSearchCus
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstQuery = New System.Windows.Forms.ListView
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstQuery2 = New System.Windows.Forms.ListView
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstTable = New System.Windows.Forms.ListView
        Me.radOr = New System.Windows.Forms.RadioButton
        Me.radAnd = New System.Windows.Forms.RadioButton
        Me.btnRefresh = New Infragistics.Win.Misc.UltraButton
        Me.btnRemove = New Infragistics.Win.Misc.UltraButton
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnExcel = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.btnSearch = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.tabQuery = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboVar2_Normal = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMoney = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboCol = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboOperator = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCus = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label26 = New System.Windows.Forms.Label
        Me.cboVar2 = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboTable = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnOldResult = New Infragistics.Win.Misc.UltraButton
        Me.btnEdit = New Infragistics.Win.Misc.UltraButton
        Me.btnDel = New Infragistics.Win.Misc.UltraButton
        Me.btnResearch = New Infragistics.Win.Misc.UltraButton
        Me.cboCondition = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblAppearAddr = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DetailInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.tabQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabQuery.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cboVar2_Normal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOperator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.cboCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.lstQuery)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(287, 115)
        '
        'lstQuery
        '
        Me.lstQuery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstQuery.LabelEdit = True
        Me.lstQuery.Location = New System.Drawing.Point(0, 0)
        Me.lstQuery.Name = "lstQuery"
        Me.lstQuery.Size = New System.Drawing.Size(287, 115)
        Me.lstQuery.TabIndex = 0
        Me.lstQuery.UseCompatibleStateImageBehavior = False
        Me.lstQuery.View = System.Windows.Forms.View.List
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.lstQuery2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(287, 116)
        '
        'lstQuery2
        '
        Me.lstQuery2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstQuery2.LabelEdit = True
        Me.lstQuery2.Location = New System.Drawing.Point(0, 0)
        Me.lstQuery2.Name = "lstQuery2"
        Me.lstQuery2.Size = New System.Drawing.Size(287, 116)
        Me.lstQuery2.TabIndex = 0
        Me.lstQuery2.UseCompatibleStateImageBehavior = False
        Me.lstQuery2.View = System.Windows.Forms.View.List
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.lstTable)
        Me.UltraTabPageControl1.Controls.Add(Me.radOr)
        Me.UltraTabPageControl1.Controls.Add(Me.radAnd)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefresh)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRemove)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAdd)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.btnExcel)
        Me.UltraTabPageControl1.Controls.Add(Me.btnSave)
        Me.UltraTabPageControl1.Controls.Add(Me.btnSearch)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(808, 188)
        '
        'lstTable
        '
        Me.lstTable.LabelEdit = True
        Me.lstTable.Location = New System.Drawing.Point(698, 8)
        Me.lstTable.Name = "lstTable"
        Me.lstTable.Size = New System.Drawing.Size(104, 41)
        Me.lstTable.TabIndex = 12
        Me.lstTable.UseCompatibleStateImageBehavior = False
        Me.lstTable.View = System.Windows.Forms.View.List
        Me.lstTable.Visible = False
        '
        'radOr
        '
        Me.radOr.AutoSize = True
        Me.radOr.Location = New System.Drawing.Point(277, 10)
        Me.radOr.Name = "radOr"
        Me.radOr.Size = New System.Drawing.Size(49, 17)
        Me.radOr.TabIndex = 10
        Me.radOr.Text = "Hoặc"
        Me.radOr.UseVisualStyleBackColor = True
        '
        'radAnd
        '
        Me.radAnd.AutoSize = True
        Me.radAnd.Checked = True
        Me.radAnd.Location = New System.Drawing.Point(230, 10)
        Me.radAnd.Name = "radAnd"
        Me.radAnd.Size = New System.Drawing.Size(37, 17)
        Me.radAnd.TabIndex = 1
        Me.radAnd.TabStop = True
        Me.radAnd.Text = "Và"
        Me.radAnd.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Appearance38.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance38.BackColor2 = System.Drawing.Color.White
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance38.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.Black
        Appearance38.Image = My.Resources.Resources.refresh
        Me.btnRefresh.Appearance = Appearance38
        Me.btnRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance39.BackColor = System.Drawing.Color.Yellow
        Appearance39.BackColor2 = System.Drawing.Color.White
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnRefresh.HotTrackAppearance = Appearance39
        Me.btnRefresh.Location = New System.Drawing.Point(698, 149)
        Me.btnRefresh.Name = "btnRefresh"
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.White
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnRefresh.PressedAppearance = Appearance40
        Me.btnRefresh.Size = New System.Drawing.Size(104, 25)
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "Refresh(F5)"
        Me.btnRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRemove
        '
        Appearance41.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance41.BackColor2 = System.Drawing.Color.White
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance41.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.Black
        Appearance41.Image = My.Resources.Resources.nav_left_blue
        Me.btnRemove.Appearance = Appearance41
        Me.btnRemove.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance42.BackColor = System.Drawing.Color.Yellow
        Appearance42.BackColor2 = System.Drawing.Color.White
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnRemove.HotTrackAppearance = Appearance42
        Me.btnRemove.Location = New System.Drawing.Point(363, 127)
        Me.btnRemove.Name = "btnRemove"
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.White
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnRemove.PressedAppearance = Appearance43
        Me.btnRemove.Size = New System.Drawing.Size(30, 25)
        Me.btnRemove.TabIndex = 5
        Me.btnRemove.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRemove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnAdd
        '
        Appearance44.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance44.BackColor2 = System.Drawing.Color.White
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance44.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.Black
        Appearance44.Image = My.Resources.Resources.nav_right_blue
        Me.btnAdd.Appearance = Appearance44
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance45.BackColor = System.Drawing.Color.Yellow
        Appearance45.BackColor2 = System.Drawing.Color.White
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnAdd.HotTrackAppearance = Appearance45
        Me.btnAdd.Location = New System.Drawing.Point(363, 97)
        Me.btnAdd.Name = "btnAdd"
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnAdd.PressedAppearance = Appearance46
        Me.btnAdd.Size = New System.Drawing.Size(30, 25)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(128, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Toán tử kết hợp:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnExcel
        '
        Appearance47.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance47.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.Image = My.Resources.Resources.Excel2002
        Me.btnExcel.Appearance = Appearance47
        Me.btnExcel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnExcel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance48.BackColor = System.Drawing.Color.Yellow
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnExcel.HotTrackAppearance = Appearance48
        Me.btnExcel.Location = New System.Drawing.Point(698, 121)
        Me.btnExcel.Name = "btnExcel"
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.White
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnExcel.PressedAppearance = Appearance49
        Me.btnExcel.Size = New System.Drawing.Size(104, 25)
        Me.btnExcel.TabIndex = 8
        Me.btnExcel.Text = "Xuất &Excel"
        Me.btnExcel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExcel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSave
        '
        Appearance50.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance50.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.Image = My.Resources.Resources.Luu
        Me.btnSave.Appearance = Appearance50
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance51.BackColor = System.Drawing.Color.Yellow
        Appearance51.BackColor2 = System.Drawing.Color.White
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnSave.HotTrackAppearance = Appearance51
        Me.btnSave.Location = New System.Drawing.Point(698, 93)
        Me.btnSave.Name = "btnSave"
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.White
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSave.PressedAppearance = Appearance52
        Me.btnSave.Size = New System.Drawing.Size(104, 25)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Lưu(F2)"
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSearch
        '
        Appearance53.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance53.BackColor2 = System.Drawing.Color.White
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance53.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.Black
        Appearance53.Image = My.Resources.Resources.find
        Me.btnSearch.Appearance = Appearance53
        Me.btnSearch.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance54.BackColor = System.Drawing.Color.Yellow
        Appearance54.BackColor2 = System.Drawing.Color.White
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnSearch.HotTrackAppearance = Appearance54
        Me.btnSearch.Location = New System.Drawing.Point(698, 65)
        Me.btnSearch.Name = "btnSearch"
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.White
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSearch.PressedAppearance = Appearance55
        Me.btnSearch.Size = New System.Drawing.Size(104, 25)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "Tìm(F3)"
        Me.btnSearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.tabQuery)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(397, 27)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(295, 156)
        Me.UltraGroupBox2.TabIndex = 4
        Me.UltraGroupBox2.Text = "Điều kiện đã được chọn"
        '
        'tabQuery
        '
        Me.tabQuery.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabQuery.Controls.Add(Me.UltraTabPageControl3)
        Me.tabQuery.Controls.Add(Me.UltraTabPageControl4)
        Me.tabQuery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabQuery.Location = New System.Drawing.Point(3, 17)
        Me.tabQuery.Name = "tabQuery"
        Appearance5.FontData.BoldAsString = "True"
        Me.tabQuery.SelectedTabAppearance = Appearance5
        Me.tabQuery.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabQuery.Size = New System.Drawing.Size(289, 136)
        Me.tabQuery.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.tabQuery.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Dòng điều kiện"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Mã phát sinh"
        Me.tabQuery.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tabQuery.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(287, 115)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.cboVar2_Normal)
        Me.UltraGroupBox1.Controls.Add(Me.txtMoney)
        Me.UltraGroupBox1.Controls.Add(Me.cboCol)
        Me.UltraGroupBox1.Controls.Add(Me.cboOperator)
        Me.UltraGroupBox1.Controls.Add(Me.dtTo)
        Me.UltraGroupBox1.Controls.Add(Me.dtFrom)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.lblTo)
        Me.UltraGroupBox1.Controls.Add(Me.lblFrom)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.cboCus)
        Me.UltraGroupBox1.Controls.Add(Me.Label26)
        Me.UltraGroupBox1.Controls.Add(Me.cboVar2)
        Me.UltraGroupBox1.Controls.Add(Me.cboTable)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(6, 27)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(352, 156)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.Text = "Điều kiện"
        '
        'cboVar2_Normal
        '
        Me.cboVar2_Normal.Location = New System.Drawing.Point(125, 118)
        Me.cboVar2_Normal.Name = "cboVar2_Normal"
        Me.cboVar2_Normal.Size = New System.Drawing.Size(216, 22)
        Me.cboVar2_Normal.SyncWithCurrencyManager = False
        Me.cboVar2_Normal.TabIndex = 4
        Me.cboVar2_Normal.Visible = False
        '
        'txtMoney
        '
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.TextHAlignAsString = "Right"
        Me.txtMoney.Appearance = Appearance57
        Me.txtMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoney.Location = New System.Drawing.Point(125, 118)
        Me.txtMoney.MaxLength = 50
        Me.txtMoney.Name = "txtMoney"
        Me.txtMoney.Size = New System.Drawing.Size(158, 22)
        Me.txtMoney.TabIndex = 43
        Me.txtMoney.Text = "0"
        Me.txtMoney.Visible = False
        '
        'cboCol
        '
        Appearance58.FontData.BoldAsString = "True"
        Me.cboCol.Appearance = Appearance58
        Me.cboCol.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCol.DisplayLayout.Appearance = Appearance60
        Me.cboCol.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboCol.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboCol.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCol.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCol.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance61.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCol.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance61
        Me.cboCol.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCol.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.cboCol.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCol.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCol.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCol.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.cboCol.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCol.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.cboCol.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCol.DisplayLayout.Override.CellAppearance = Appearance24
        Me.cboCol.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCol.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCol.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        Appearance26.TextHAlignAsString = "Left"
        Me.cboCol.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.cboCol.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCol.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.cboCol.DisplayLayout.Override.RowAppearance = Appearance27
        Me.cboCol.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCol.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.cboCol.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCol.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCol.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCol.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboCol.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboCol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCol.Location = New System.Drawing.Point(125, 69)
        Me.cboCol.Name = "cboCol"
        Me.cboCol.Size = New System.Drawing.Size(216, 23)
        Me.cboCol.TabIndex = 2
        '
        'cboOperator
        '
        Me.cboOperator.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Lớn hơn (>)"
        ValueListItem1.Tag = ">"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Nhỏ hơn (<)"
        ValueListItem2.Tag = "<"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "Bằng (=)"
        ValueListItem3.Tag = "="
        ValueListItem4.DataValue = "ValueListItem8"
        ValueListItem4.DisplayText = "Khác (<>)"
        ValueListItem4.Tag = "<>"
        ValueListItem5.DataValue = "ValueListItem6"
        ValueListItem5.DisplayText = "Lớn hơn bằng (>=)"
        ValueListItem5.Tag = ">="
        ValueListItem6.DataValue = "ValueListItem7"
        ValueListItem6.DisplayText = "Nhỏ hơn bằng(<=)"
        ValueListItem6.Tag = "<="
        ValueListItem7.DataValue = "ValueListItem3"
        ValueListItem7.DisplayText = "Gần giống (Like)"
        ValueListItem7.Tag = "Like"
        ValueListItem8.DataValue = "ValueListItem4"
        ValueListItem8.DisplayText = "Trong khoảng (Between)"
        ValueListItem8.Tag = "Between"
        Me.cboOperator.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.cboOperator.Location = New System.Drawing.Point(125, 94)
        Me.cboOperator.Name = "cboOperator"
        Me.cboOperator.Size = New System.Drawing.Size(216, 22)
        Me.cboOperator.SyncWithCurrencyManager = False
        Me.cboOperator.TabIndex = 3
        '
        'dtTo
        '
        Me.dtTo.CalendarFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(250, 119)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(91, 22)
        Me.dtTo.TabIndex = 6
        Me.dtTo.Visible = False
        '
        'dtFrom
        '
        Me.dtFrom.CalendarFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(125, 118)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(91, 22)
        Me.dtFrom.TabIndex = 8
        Me.dtFrom.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Loại giao dịch"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Toán tử so sánh"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Thuộc tính truy vấn"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.BackColor = System.Drawing.Color.Transparent
        Me.lblTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.Location = New System.Drawing.Point(219, 121)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(25, 13)
        Me.lblTo.TabIndex = 5
        Me.lblTo.Text = "đến"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTo.Visible = False
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.BackColor = System.Drawing.Color.Transparent
        Me.lblFrom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom.Location = New System.Drawing.Point(18, 121)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(47, 13)
        Me.lblFrom.TabIndex = 7
        Me.lblFrom.Text = "Từ ngày"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFrom.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(18, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Dữ liệu so sánh"
        '
        'cboCus
        '
        Appearance16.FontData.BoldAsString = "True"
        Me.cboCus.Appearance = Appearance16
        Me.cboCus.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCus.DisplayLayout.Appearance = Appearance72
        Me.cboCus.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboCus.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboCus.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCus.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance74.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance74.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance74.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCus.DisplayLayout.GroupByBox.Appearance = Appearance74
        Appearance73.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCus.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance73
        Me.cboCus.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance76.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance76.BackColor2 = System.Drawing.SystemColors.Control
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance76.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCus.DisplayLayout.GroupByBox.PromptAppearance = Appearance76
        Me.cboCus.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCus.DisplayLayout.MaxRowScrollRegions = 1
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCus.DisplayLayout.Override.ActiveCellAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.SystemColors.Highlight
        Appearance79.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCus.DisplayLayout.Override.ActiveRowAppearance = Appearance79
        Me.cboCus.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCus.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Me.cboCus.DisplayLayout.Override.CardAreaAppearance = Appearance80
        Appearance81.BorderColor = System.Drawing.Color.Silver
        Appearance81.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCus.DisplayLayout.Override.CellAppearance = Appearance81
        Me.cboCus.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCus.DisplayLayout.Override.CellPadding = 0
        Appearance82.BackColor = System.Drawing.SystemColors.Control
        Appearance82.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance82.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance82.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCus.DisplayLayout.Override.GroupByRowAppearance = Appearance82
        Appearance83.TextHAlignAsString = "Left"
        Me.cboCus.DisplayLayout.Override.HeaderAppearance = Appearance83
        Me.cboCus.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCus.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.cboCus.DisplayLayout.Override.RowAppearance = Appearance84
        Me.cboCus.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance85.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCus.DisplayLayout.Override.TemplateAddRowAppearance = Appearance85
        Me.cboCus.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCus.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCus.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboCus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCus.Location = New System.Drawing.Point(125, 19)
        Me.cboCus.Name = "cboCus"
        Me.cboCus.Size = New System.Drawing.Size(216, 23)
        Me.cboCus.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(18, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(63, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Khách hàng"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboVar2
        '
        Appearance86.FontData.BoldAsString = "True"
        Me.cboVar2.Appearance = Appearance86
        Me.cboVar2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Appearance88.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboVar2.DisplayLayout.Appearance = Appearance88
        Me.cboVar2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboVar2.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboVar2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVar2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance92.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.BorderColor = System.Drawing.SystemColors.Window
        Me.cboVar2.DisplayLayout.GroupByBox.Appearance = Appearance92
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboVar2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance96
        Me.cboVar2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance97.BackColor2 = System.Drawing.SystemColors.Control
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance97.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboVar2.DisplayLayout.GroupByBox.PromptAppearance = Appearance97
        Me.cboVar2.DisplayLayout.MaxColScrollRegions = 1
        Me.cboVar2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance98.BackColor = System.Drawing.SystemColors.Window
        Appearance98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboVar2.DisplayLayout.Override.ActiveCellAppearance = Appearance98
        Appearance115.BackColor = System.Drawing.SystemColors.Highlight
        Appearance115.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboVar2.DisplayLayout.Override.ActiveRowAppearance = Appearance115
        Me.cboVar2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboVar2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Me.cboVar2.DisplayLayout.Override.CardAreaAppearance = Appearance117
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Appearance120.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboVar2.DisplayLayout.Override.CellAppearance = Appearance120
        Me.cboVar2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboVar2.DisplayLayout.Override.CellPadding = 0
        Appearance122.BackColor = System.Drawing.SystemColors.Control
        Appearance122.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance122.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance122.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance122.BorderColor = System.Drawing.SystemColors.Window
        Me.cboVar2.DisplayLayout.Override.GroupByRowAppearance = Appearance122
        Appearance123.TextHAlignAsString = "Left"
        Me.cboVar2.DisplayLayout.Override.HeaderAppearance = Appearance123
        Me.cboVar2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboVar2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance133.BackColor = System.Drawing.SystemColors.Window
        Appearance133.BorderColor = System.Drawing.Color.Silver
        Me.cboVar2.DisplayLayout.Override.RowAppearance = Appearance133
        Me.cboVar2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance135.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboVar2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance135
        Me.cboVar2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboVar2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboVar2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboVar2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboVar2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVar2.Location = New System.Drawing.Point(125, 118)
        Me.cboVar2.Name = "cboVar2"
        Me.cboVar2.Size = New System.Drawing.Size(216, 23)
        Me.cboVar2.TabIndex = 6
        '
        'cboTable
        '
        Appearance2.FontData.BoldAsString = "True"
        Me.cboTable.Appearance = Appearance2
        Me.cboTable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance182.BackColor = System.Drawing.SystemColors.Window
        Appearance182.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboTable.DisplayLayout.Appearance = Appearance182
        Me.cboTable.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.cboTable.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboTable.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTable.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance186.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance186.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance186.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance186.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTable.DisplayLayout.GroupByBox.Appearance = Appearance186
        Appearance118.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTable.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance118
        Me.cboTable.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance119.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance119.BackColor2 = System.Drawing.SystemColors.Control
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTable.DisplayLayout.GroupByBox.PromptAppearance = Appearance119
        Me.cboTable.DisplayLayout.MaxColScrollRegions = 1
        Me.cboTable.DisplayLayout.MaxRowScrollRegions = 1
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Appearance121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTable.DisplayLayout.Override.ActiveCellAppearance = Appearance121
        Appearance124.BackColor = System.Drawing.SystemColors.Highlight
        Appearance124.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboTable.DisplayLayout.Override.ActiveRowAppearance = Appearance124
        Me.cboTable.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboTable.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance128.BackColor = System.Drawing.SystemColors.Window
        Me.cboTable.DisplayLayout.Override.CardAreaAppearance = Appearance128
        Appearance129.BorderColor = System.Drawing.Color.Silver
        Appearance129.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboTable.DisplayLayout.Override.CellAppearance = Appearance129
        Me.cboTable.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboTable.DisplayLayout.Override.CellPadding = 0
        Appearance130.BackColor = System.Drawing.SystemColors.Control
        Appearance130.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance130.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance130.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTable.DisplayLayout.Override.GroupByRowAppearance = Appearance130
        Appearance131.TextHAlignAsString = "Left"
        Me.cboTable.DisplayLayout.Override.HeaderAppearance = Appearance131
        Me.cboTable.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboTable.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance132.BackColor = System.Drawing.SystemColors.Window
        Appearance132.BorderColor = System.Drawing.Color.Silver
        Me.cboTable.DisplayLayout.Override.RowAppearance = Appearance132
        Me.cboTable.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboTable.DisplayLayout.Override.TemplateAddRowAppearance = Appearance6
        Me.cboTable.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboTable.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboTable.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboTable.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboTable.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboTable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTable.Location = New System.Drawing.Point(125, 44)
        Me.cboTable.Name = "cboTable"
        Me.cboTable.Size = New System.Drawing.Size(216, 23)
        Me.cboTable.TabIndex = 1
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnOldResult)
        Me.UltraTabPageControl2.Controls.Add(Me.btnEdit)
        Me.UltraTabPageControl2.Controls.Add(Me.btnDel)
        Me.UltraTabPageControl2.Controls.Add(Me.btnResearch)
        Me.UltraTabPageControl2.Controls.Add(Me.cboCondition)
        Me.UltraTabPageControl2.Controls.Add(Me.Label1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(808, 188)
        '
        'btnOldResult
        '
        Appearance171.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance171.BackColor2 = System.Drawing.Color.White
        Appearance171.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance171.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance171.FontData.BoldAsString = "True"
        Appearance171.ForeColor = System.Drawing.Color.Black
        Appearance171.Image = My.Resources.Resources.find
        Me.btnOldResult.Appearance = Appearance171
        Me.btnOldResult.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnOldResult.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance173.BackColor = System.Drawing.Color.Yellow
        Appearance173.BackColor2 = System.Drawing.Color.White
        Appearance173.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnOldResult.HotTrackAppearance = Appearance173
        Me.btnOldResult.Location = New System.Drawing.Point(208, 98)
        Me.btnOldResult.Name = "btnOldResult"
        Appearance174.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance174.BackColor2 = System.Drawing.Color.White
        Appearance174.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnOldResult.PressedAppearance = Appearance174
        Me.btnOldResult.Size = New System.Drawing.Size(119, 25)
        Me.btnOldResult.TabIndex = 2
        Me.btnOldResult.Text = "Kết quả cũ (F7)"
        Me.btnOldResult.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOldResult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnEdit
        '
        Appearance109.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance109.BackColor2 = System.Drawing.Color.White
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance109.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance109.FontData.BoldAsString = "True"
        Appearance109.ForeColor = System.Drawing.Color.Black
        Appearance109.Image = My.Resources.Resources.tools
        Me.btnEdit.Appearance = Appearance109
        Me.btnEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnEdit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance137.BackColor = System.Drawing.Color.Yellow
        Appearance137.BackColor2 = System.Drawing.Color.White
        Appearance137.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnEdit.HotTrackAppearance = Appearance137
        Me.btnEdit.Location = New System.Drawing.Point(344, 98)
        Me.btnEdit.Name = "btnEdit"
        Appearance152.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance152.BackColor2 = System.Drawing.Color.White
        Appearance152.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnEdit.PressedAppearance = Appearance152
        Me.btnEdit.Size = New System.Drawing.Size(120, 25)
        Me.btnEdit.TabIndex = 3
        Me.btnEdit.Text = "Hiệu chỉnh(F6)"
        Me.btnEdit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDel
        '
        Appearance156.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance156.BackColor2 = System.Drawing.Color.White
        Appearance156.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance156.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance156.FontData.BoldAsString = "True"
        Appearance156.ForeColor = System.Drawing.Color.Black
        Appearance156.Image = My.Resources.Resources.del_32
        Me.btnDel.Appearance = Appearance156
        Me.btnDel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnDel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance158.BackColor = System.Drawing.Color.Yellow
        Appearance158.BackColor2 = System.Drawing.Color.White
        Appearance158.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnDel.HotTrackAppearance = Appearance158
        Me.btnDel.Location = New System.Drawing.Point(479, 98)
        Me.btnDel.Name = "btnDel"
        Appearance160.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance160.BackColor2 = System.Drawing.Color.White
        Appearance160.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnDel.PressedAppearance = Appearance160
        Me.btnDel.Size = New System.Drawing.Size(104, 25)
        Me.btnDel.TabIndex = 4
        Me.btnDel.Text = "Xóa(Del)"
        Me.btnDel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnResearch
        '
        Appearance100.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance100.BackColor2 = System.Drawing.Color.White
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance100.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance100.FontData.BoldAsString = "True"
        Appearance100.ForeColor = System.Drawing.Color.Black
        Appearance100.Image = My.Resources.Resources.find
        Me.btnResearch.Appearance = Appearance100
        Me.btnResearch.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnResearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance140.BackColor = System.Drawing.Color.Yellow
        Appearance140.BackColor2 = System.Drawing.Color.White
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnResearch.HotTrackAppearance = Appearance140
        Me.btnResearch.Location = New System.Drawing.Point(89, 98)
        Me.btnResearch.Name = "btnResearch"
        Appearance175.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance175.BackColor2 = System.Drawing.Color.White
        Appearance175.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnResearch.PressedAppearance = Appearance175
        Me.btnResearch.Size = New System.Drawing.Size(104, 25)
        Me.btnResearch.TabIndex = 1
        Me.btnResearch.Text = "Tìm lại(F4)"
        Me.btnResearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnResearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboCondition
        '
        Appearance159.FontData.BoldAsString = "True"
        Me.cboCondition.Appearance = Appearance159
        Me.cboCondition.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Appearance162.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCondition.DisplayLayout.Appearance = Appearance162
        Me.cboCondition.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.cboCondition.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboCondition.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCondition.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance164.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance164.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance164.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance164.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCondition.DisplayLayout.GroupByBox.Appearance = Appearance164
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCondition.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.cboCondition.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance102.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance102.BackColor2 = System.Drawing.SystemColors.Control
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance102.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCondition.DisplayLayout.GroupByBox.PromptAppearance = Appearance102
        Me.cboCondition.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCondition.DisplayLayout.MaxRowScrollRegions = 1
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Appearance110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCondition.DisplayLayout.Override.ActiveCellAppearance = Appearance110
        Appearance111.BackColor = System.Drawing.SystemColors.Highlight
        Appearance111.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCondition.DisplayLayout.Override.ActiveRowAppearance = Appearance111
        Me.cboCondition.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCondition.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance149.BackColor = System.Drawing.SystemColors.Window
        Me.cboCondition.DisplayLayout.Override.CardAreaAppearance = Appearance149
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCondition.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cboCondition.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCondition.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCondition.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cboCondition.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cboCondition.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCondition.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance145.BackColor = System.Drawing.SystemColors.Window
        Appearance145.BorderColor = System.Drawing.Color.Silver
        Me.cboCondition.DisplayLayout.Override.RowAppearance = Appearance145
        Me.cboCondition.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCondition.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4
        Me.cboCondition.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCondition.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCondition.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCondition.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboCondition.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCondition.Location = New System.Drawing.Point(89, 53)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(514, 23)
        Me.cboCondition.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(86, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Danh sách điều kiện"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblAppearAddr)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(820, 26)
        Me.Panel1.TabIndex = 0
        '
        'lblAppearAddr
        '
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance59.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance59.ForeColor = System.Drawing.Color.Blue
        Appearance59.TextHAlignAsString = "Center"
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblAppearAddr.Appearance = Appearance59
        Me.lblAppearAddr.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAppearAddr.Location = New System.Drawing.Point(756, 0)
        Me.lblAppearAddr.Name = "lblAppearAddr"
        Me.lblAppearAddr.Size = New System.Drawing.Size(64, 26)
        Me.lblAppearAddr.TabIndex = 0
        Me.lblAppearAddr.Text = "Ẩn menu"
        '
        'UltraLabel1
        '
        Appearance203.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance203.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance203.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance203.FontData.BoldAsString = "True"
        Appearance203.FontData.SizeInPoints = 12.0!
        Appearance203.Image = My.Resources.Resources.find
        Appearance203.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance203
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(820, 26)
        Me.UltraLabel1.TabIndex = 37
        Me.UltraLabel1.Text = "Tra cứu khách hàng"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraTabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(820, 221)
        Me.Panel2.TabIndex = 1
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Appearance3.FontData.BoldAsString = "True"
        Me.UltraTabControl1.SelectedTabAppearance = Appearance3
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(810, 211)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVista
        Me.UltraTabControl1.TabIndex = 0
        UltraTab6.TabPage = Me.UltraTabPageControl1
        UltraTab6.Text = "Thông tin tra cứu"
        UltraTab7.TabPage = Me.UltraTabPageControl2
        UltraTab7.Text = "Quản lý truy vấn"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(808, 188)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Grid)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 247)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(820, 404)
        Me.Panel3.TabIndex = 2
        '
        'Grid
        '
        Me.Grid.ContextMenuStrip = Me.ctMenu
        Appearance11.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance11
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance12
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance65.BackColor = System.Drawing.Color.RoyalBlue
        Appearance65.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance65.FontData.BoldAsString = "True"
        Appearance65.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance65
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance1
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance108.BackColor = System.Drawing.Color.AliceBlue
        Appearance108.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance108.FontData.BoldAsString = "True"
        Appearance108.TextHAlignAsString = "Left"
        Appearance108.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance108
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance15.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance15
        Appearance17.BackColor = System.Drawing.Color.AliceBlue
        Appearance17.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance17
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance18
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(820, 404)
        Me.Grid.TabIndex = 0
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Refresh, Me.T_SelectAll, Me.ToolStripMenuItem2, Me.T_Layout, Me.ToolStripMenuItem1, Me.T_Export, Me.T_DetailInfo})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(212, 148)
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
        Me.T_SelectAll.Image = My.Resources.Resources.Chon_Tat_Ca
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(211, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(208, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.Dieu_Chinh_Hien_Thi
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(211, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(208, 6)
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Alt+E"
        Me.T_Export.Size = New System.Drawing.Size(211, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'T_DetailInfo
        '
        Me.T_DetailInfo.ForeColor = System.Drawing.Color.Navy
        Me.T_DetailInfo.Image = My.Resources.Resources.document_out
        Me.T_DetailInfo.Name = "T_DetailInfo"
        Me.T_DetailInfo.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_DetailInfo.Size = New System.Drawing.Size(211, 22)
        Me.T_DetailInfo.Text = "Thông tin chi tiết"
        '
        'frmSearchCus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(820, 651)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmSearchCus"
        Me.Text = " TorbeVia.Net"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.tabQuery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabQuery.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cboVar2_Normal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOperator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.cboCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
