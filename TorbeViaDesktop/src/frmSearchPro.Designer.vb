Partial Class frmSearchPro
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.btnEdit = New Infragistics.Win.Misc.UltraButton
        Me.btnOldResult = New Infragistics.Win.Misc.UltraButton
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
        Me.lstQuery.TabIndex = 11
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
        Me.lstQuery2.TabIndex = 11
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
        Me.radAnd.TabIndex = 10
        Me.radAnd.TabStop = True
        Me.radAnd.Text = "Và"
        Me.radAnd.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = My.Resources.Resources.refresh
        Me.btnRefresh.Appearance = Appearance1
        Me.btnRefresh.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColor = System.Drawing.Color.Yellow
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnRefresh.HotTrackAppearance = Appearance2
        Me.btnRefresh.Location = New System.Drawing.Point(698, 149)
        Me.btnRefresh.Name = "btnRefresh"
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnRefresh.PressedAppearance = Appearance3
        Me.btnRefresh.Size = New System.Drawing.Size(104, 25)
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "Refresh(F5)"
        Me.btnRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRemove
        '
        Appearance4.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.Image = My.Resources.Resources.nav_left_blue
        Me.btnRemove.Appearance = Appearance4
        Me.btnRemove.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.BackColor = System.Drawing.Color.Yellow
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnRemove.HotTrackAppearance = Appearance5
        Me.btnRemove.Location = New System.Drawing.Point(363, 127)
        Me.btnRemove.Name = "btnRemove"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnRemove.PressedAppearance = Appearance6
        Me.btnRemove.Size = New System.Drawing.Size(30, 25)
        Me.btnRemove.TabIndex = 9
        Me.btnRemove.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRemove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnAdd
        '
        Appearance7.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.Image = My.Resources.Resources.nav_right_blue
        Me.btnAdd.Appearance = Appearance7
        Me.btnAdd.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance8.BackColor = System.Drawing.Color.Yellow
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAdd.HotTrackAppearance = Appearance8
        Me.btnAdd.Location = New System.Drawing.Point(363, 97)
        Me.btnAdd.Name = "btnAdd"
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnAdd.PressedAppearance = Appearance9
        Me.btnAdd.Size = New System.Drawing.Size(30, 25)
        Me.btnAdd.TabIndex = 9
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
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Toán tử kết hợp:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnExcel
        '
        Appearance10.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance10.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.Image = My.Resources.Resources.Excel2002
        Me.btnExcel.Appearance = Appearance10
        Me.btnExcel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnExcel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance11.BackColor = System.Drawing.Color.Yellow
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnExcel.HotTrackAppearance = Appearance11
        Me.btnExcel.Location = New System.Drawing.Point(698, 121)
        Me.btnExcel.Name = "btnExcel"
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnExcel.PressedAppearance = Appearance12
        Me.btnExcel.Size = New System.Drawing.Size(104, 25)
        Me.btnExcel.TabIndex = 9
        Me.btnExcel.Text = "Xuất &Excel"
        Me.btnExcel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExcel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSave
        '
        Appearance13.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.Image = My.Resources.Resources.Luu
        Me.btnSave.Appearance = Appearance13
        Me.btnSave.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance14.BackColor = System.Drawing.Color.Yellow
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSave.HotTrackAppearance = Appearance14
        Me.btnSave.Location = New System.Drawing.Point(698, 93)
        Me.btnSave.Name = "btnSave"
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnSave.PressedAppearance = Appearance15
        Me.btnSave.Size = New System.Drawing.Size(104, 25)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Lưu(F2)"
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSearch
        '
        Appearance16.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance16.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.Image = My.Resources.Resources.find
        Me.btnSearch.Appearance = Appearance16
        Me.btnSearch.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance17.BackColor = System.Drawing.Color.Yellow
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSearch.HotTrackAppearance = Appearance17
        Me.btnSearch.Location = New System.Drawing.Point(698, 65)
        Me.btnSearch.Name = "btnSearch"
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnSearch.PressedAppearance = Appearance18
        Me.btnSearch.Size = New System.Drawing.Size(104, 25)
        Me.btnSearch.TabIndex = 9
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
        Me.UltraGroupBox2.TabIndex = 8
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
        Appearance19.FontData.BoldAsString = "True"
        Me.tabQuery.SelectedTabAppearance = Appearance19
        Me.tabQuery.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabQuery.Size = New System.Drawing.Size(289, 136)
        Me.tabQuery.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tabQuery.TabIndex = 12
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Dòng điều kiện"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Mã phát sinh"
        Me.tabQuery.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tabQuery.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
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
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Điều kiện"
        '
        'cboVar2_Normal
        '
        ValueListItem1.DataValue = "ValueListItem2"
        ValueListItem1.DisplayText = "Đang báo giá"
        ValueListItem2.DataValue = "ValueListItem6"
        ValueListItem2.DisplayText = "Thành công"
        ValueListItem3.DataValue = "ValueListItem3"
        ValueListItem3.DisplayText = "Đang đặt hàng"
        ValueListItem4.DataValue = "ValueListItem4"
        ValueListItem4.DisplayText = "Đã xuất"
        ValueListItem5.DataValue = "ValueListItem5"
        ValueListItem5.DisplayText = "Đã hủy"
        ValueListItem6.DataValue = "ValueListItem0"
        ValueListItem6.DisplayText = "Đã thu tiền"
        ValueListItem7.DataValue = "ValueListItem1"
        ValueListItem7.DisplayText = "Chưa thu tiền"
        ValueListItem8.DataValue = "ValueListItem7"
        ValueListItem8.DisplayText = "Đã trả hàng"
        Me.cboVar2_Normal.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.cboVar2_Normal.Location = New System.Drawing.Point(125, 118)
        Me.cboVar2_Normal.Name = "cboVar2_Normal"
        Me.cboVar2_Normal.Size = New System.Drawing.Size(216, 22)
        Me.cboVar2_Normal.SyncWithCurrencyManager = False
        Me.cboVar2_Normal.TabIndex = 44
        Me.cboVar2_Normal.Visible = False
        '
        'txtMoney
        '
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.TextHAlignAsString = "Right"
        Me.txtMoney.Appearance = Appearance20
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
        Appearance21.FontData.BoldAsString = "True"
        Me.cboCol.Appearance = Appearance21
        Me.cboCol.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCol.DisplayLayout.Appearance = Appearance22
        Me.cboCol.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboCol.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboCol.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCol.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCol.DisplayLayout.GroupByBox.Appearance = Appearance23
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCol.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance24
        Me.cboCol.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance25.BackColor2 = System.Drawing.SystemColors.Control
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCol.DisplayLayout.GroupByBox.PromptAppearance = Appearance25
        Me.cboCol.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCol.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCol.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Highlight
        Appearance27.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCol.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.cboCol.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCol.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.cboCol.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCol.DisplayLayout.Override.CellAppearance = Appearance29
        Me.cboCol.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCol.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCol.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance31.TextHAlignAsString = "Left"
        Me.cboCol.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.cboCol.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCol.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.cboCol.DisplayLayout.Override.RowAppearance = Appearance32
        Me.cboCol.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCol.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.cboCol.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCol.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCol.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCol.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboCol.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboCol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCol.Location = New System.Drawing.Point(125, 69)
        Me.cboCol.Name = "cboCol"
        Me.cboCol.Size = New System.Drawing.Size(216, 23)
        Me.cboCol.TabIndex = 10
        '
        'cboOperator
        '
        Me.cboOperator.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        ValueListItem9.DataValue = "ValueListItem0"
        ValueListItem9.DisplayText = "Lớn hơn (>)"
        ValueListItem9.Tag = ">"
        ValueListItem10.DataValue = "ValueListItem1"
        ValueListItem10.DisplayText = "Nhỏ hơn (<)"
        ValueListItem10.Tag = "<"
        ValueListItem11.DataValue = "ValueListItem2"
        ValueListItem11.DisplayText = "Bằng (=)"
        ValueListItem11.Tag = "="
        ValueListItem12.DataValue = "ValueListItem8"
        ValueListItem12.DisplayText = "Khác (<>)"
        ValueListItem12.Tag = "<>"
        ValueListItem13.DataValue = "ValueListItem6"
        ValueListItem13.DisplayText = "Lớn hơn bằng (>=)"
        ValueListItem13.Tag = ">="
        ValueListItem14.DataValue = "ValueListItem7"
        ValueListItem14.DisplayText = "Nhỏ hơn bằng(<=)"
        ValueListItem14.Tag = "<="
        ValueListItem15.DataValue = "ValueListItem3"
        ValueListItem15.DisplayText = "Gần giống (Like)"
        ValueListItem15.Tag = "Like"
        ValueListItem16.DataValue = "ValueListItem4"
        ValueListItem16.DisplayText = "Trong khoảng (Between)"
        ValueListItem16.Tag = "Between"
        Me.cboOperator.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16})
        Me.cboOperator.Location = New System.Drawing.Point(125, 94)
        Me.cboOperator.Name = "cboOperator"
        Me.cboOperator.Size = New System.Drawing.Size(216, 22)
        Me.cboOperator.SyncWithCurrencyManager = False
        Me.cboOperator.TabIndex = 9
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
        Me.dtTo.TabIndex = 8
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
        Me.lblTo.TabIndex = 7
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
        Appearance34.FontData.BoldAsString = "True"
        Me.cboCus.Appearance = Appearance34
        Me.cboCus.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCus.DisplayLayout.Appearance = Appearance35
        Me.cboCus.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboCus.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboCus.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCus.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCus.DisplayLayout.GroupByBox.Appearance = Appearance36
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCus.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
        Me.cboCus.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance38.BackColor2 = System.Drawing.SystemColors.Control
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCus.DisplayLayout.GroupByBox.PromptAppearance = Appearance38
        Me.cboCus.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCus.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCus.DisplayLayout.Override.ActiveCellAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Appearance40.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCus.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.cboCus.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCus.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Me.cboCus.DisplayLayout.Override.CardAreaAppearance = Appearance41
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCus.DisplayLayout.Override.CellAppearance = Appearance42
        Me.cboCus.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCus.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCus.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance44.TextHAlignAsString = "Left"
        Me.cboCus.DisplayLayout.Override.HeaderAppearance = Appearance44
        Me.cboCus.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCus.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.cboCus.DisplayLayout.Override.RowAppearance = Appearance45
        Me.cboCus.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCus.DisplayLayout.Override.TemplateAddRowAppearance = Appearance46
        Me.cboCus.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCus.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCus.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboCus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCus.Location = New System.Drawing.Point(125, 19)
        Me.cboCus.Name = "cboCus"
        Me.cboCus.Size = New System.Drawing.Size(216, 23)
        Me.cboCus.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(18, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Hàng hóa"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboVar2
        '
        Appearance47.FontData.BoldAsString = "True"
        Me.cboVar2.Appearance = Appearance47
        Me.cboVar2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboVar2.DisplayLayout.Appearance = Appearance48
        Me.cboVar2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboVar2.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboVar2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVar2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance49.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance49.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.BorderColor = System.Drawing.SystemColors.Window
        Me.cboVar2.DisplayLayout.GroupByBox.Appearance = Appearance49
        Appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboVar2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance50
        Me.cboVar2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance51.BackColor2 = System.Drawing.SystemColors.Control
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboVar2.DisplayLayout.GroupByBox.PromptAppearance = Appearance51
        Me.cboVar2.DisplayLayout.MaxColScrollRegions = 1
        Me.cboVar2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboVar2.DisplayLayout.Override.ActiveCellAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.SystemColors.Highlight
        Appearance53.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboVar2.DisplayLayout.Override.ActiveRowAppearance = Appearance53
        Me.cboVar2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboVar2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Me.cboVar2.DisplayLayout.Override.CardAreaAppearance = Appearance54
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Appearance55.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboVar2.DisplayLayout.Override.CellAppearance = Appearance55
        Me.cboVar2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboVar2.DisplayLayout.Override.CellPadding = 0
        Appearance56.BackColor = System.Drawing.SystemColors.Control
        Appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance56.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance56.BorderColor = System.Drawing.SystemColors.Window
        Me.cboVar2.DisplayLayout.Override.GroupByRowAppearance = Appearance56
        Appearance57.TextHAlignAsString = "Left"
        Me.cboVar2.DisplayLayout.Override.HeaderAppearance = Appearance57
        Me.cboVar2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboVar2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Me.cboVar2.DisplayLayout.Override.RowAppearance = Appearance58
        Me.cboVar2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance59.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboVar2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance59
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
        Appearance60.FontData.BoldAsString = "True"
        Me.cboTable.Appearance = Appearance60
        Me.cboTable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboTable.DisplayLayout.Appearance = Appearance61
        Me.cboTable.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.cboTable.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboTable.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTable.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTable.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTable.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance63
        Me.cboTable.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance64.BackColor2 = System.Drawing.SystemColors.Control
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTable.DisplayLayout.GroupByBox.PromptAppearance = Appearance64
        Me.cboTable.DisplayLayout.MaxColScrollRegions = 1
        Me.cboTable.DisplayLayout.MaxRowScrollRegions = 1
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTable.DisplayLayout.Override.ActiveCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboTable.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.cboTable.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboTable.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Me.cboTable.DisplayLayout.Override.CardAreaAppearance = Appearance67
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboTable.DisplayLayout.Override.CellAppearance = Appearance68
        Me.cboTable.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboTable.DisplayLayout.Override.CellPadding = 0
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTable.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.cboTable.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.cboTable.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboTable.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.cboTable.DisplayLayout.Override.RowAppearance = Appearance71
        Me.cboTable.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboTable.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.cboTable.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboTable.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboTable.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboTable.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboTable.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboTable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTable.Location = New System.Drawing.Point(125, 44)
        Me.cboTable.Name = "cboTable"
        Me.cboTable.Size = New System.Drawing.Size(216, 23)
        Me.cboTable.TabIndex = 6
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnEdit)
        Me.UltraTabPageControl2.Controls.Add(Me.btnOldResult)
        Me.UltraTabPageControl2.Controls.Add(Me.btnDel)
        Me.UltraTabPageControl2.Controls.Add(Me.btnResearch)
        Me.UltraTabPageControl2.Controls.Add(Me.cboCondition)
        Me.UltraTabPageControl2.Controls.Add(Me.Label1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(808, 188)
        '
        'btnEdit
        '
        Appearance73.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance73.BackColor2 = System.Drawing.Color.White
        Appearance73.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance73.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.ForeColor = System.Drawing.Color.Black
        Appearance73.Image = My.Resources.Resources.tools
        Me.btnEdit.Appearance = Appearance73
        Me.btnEdit.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnEdit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance74.BackColor = System.Drawing.Color.Yellow
        Appearance74.BackColor2 = System.Drawing.Color.White
        Appearance74.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnEdit.HotTrackAppearance = Appearance74
        Me.btnEdit.Location = New System.Drawing.Point(367, 64)
        Me.btnEdit.Name = "btnEdit"
        Appearance75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance75.BackColor2 = System.Drawing.Color.White
        Appearance75.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnEdit.PressedAppearance = Appearance75
        Me.btnEdit.Size = New System.Drawing.Size(120, 25)
        Me.btnEdit.TabIndex = 13
        Me.btnEdit.Text = "Hiệu chỉnh(F6)"
        Me.btnEdit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOldResult
        '
        Appearance76.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance76.BackColor2 = System.Drawing.Color.White
        Appearance76.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance76.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance76.FontData.BoldAsString = "True"
        Appearance76.ForeColor = System.Drawing.Color.Black
        Appearance76.Image = My.Resources.Resources.find
        Me.btnOldResult.Appearance = Appearance76
        Me.btnOldResult.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnOldResult.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance77.BackColor = System.Drawing.Color.Yellow
        Appearance77.BackColor2 = System.Drawing.Color.White
        Appearance77.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnOldResult.HotTrackAppearance = Appearance77
        Me.btnOldResult.Location = New System.Drawing.Point(234, 64)
        Me.btnOldResult.Name = "btnOldResult"
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance78.BackColor2 = System.Drawing.Color.White
        Appearance78.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnOldResult.PressedAppearance = Appearance78
        Me.btnOldResult.Size = New System.Drawing.Size(119, 25)
        Me.btnOldResult.TabIndex = 12
        Me.btnOldResult.Text = "Kết quả cũ (F6)"
        Me.btnOldResult.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOldResult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDel
        '
        Appearance79.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance79.BackColor2 = System.Drawing.Color.White
        Appearance79.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance79.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance79.FontData.BoldAsString = "True"
        Appearance79.ForeColor = System.Drawing.Color.Black
        Appearance79.Image = My.Resources.Resources.del_32
        Me.btnDel.Appearance = Appearance79
        Me.btnDel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnDel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance80.BackColor = System.Drawing.Color.Yellow
        Appearance80.BackColor2 = System.Drawing.Color.White
        Appearance80.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnDel.HotTrackAppearance = Appearance80
        Me.btnDel.Location = New System.Drawing.Point(501, 64)
        Me.btnDel.Name = "btnDel"
        Appearance81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance81.BackColor2 = System.Drawing.Color.White
        Appearance81.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnDel.PressedAppearance = Appearance81
        Me.btnDel.Size = New System.Drawing.Size(104, 25)
        Me.btnDel.TabIndex = 11
        Me.btnDel.Text = "Xóa(Del)"
        Me.btnDel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnResearch
        '
        Appearance82.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance82.BackColor2 = System.Drawing.Color.White
        Appearance82.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance82.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance82.FontData.BoldAsString = "True"
        Appearance82.ForeColor = System.Drawing.Color.Black
        Appearance82.Image = My.Resources.Resources.find
        Me.btnResearch.Appearance = Appearance82
        Me.btnResearch.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnResearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance83.BackColor = System.Drawing.Color.Yellow
        Appearance83.BackColor2 = System.Drawing.Color.White
        Appearance83.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnResearch.HotTrackAppearance = Appearance83
        Me.btnResearch.Location = New System.Drawing.Point(115, 64)
        Me.btnResearch.Name = "btnResearch"
        Appearance84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance84.BackColor2 = System.Drawing.Color.White
        Appearance84.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnResearch.PressedAppearance = Appearance84
        Me.btnResearch.Size = New System.Drawing.Size(104, 25)
        Me.btnResearch.TabIndex = 10
        Me.btnResearch.Text = "Tìm lại(F4)"
        Me.btnResearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnResearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboCondition
        '
        Appearance85.FontData.BoldAsString = "True"
        Me.cboCondition.Appearance = Appearance85
        Me.cboCondition.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCondition.DisplayLayout.Appearance = Appearance86
        Me.cboCondition.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.cboCondition.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboCondition.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCondition.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance87.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance87.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCondition.DisplayLayout.GroupByBox.Appearance = Appearance87
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCondition.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance88
        Me.cboCondition.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance89.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance89.BackColor2 = System.Drawing.SystemColors.Control
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCondition.DisplayLayout.GroupByBox.PromptAppearance = Appearance89
        Me.cboCondition.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCondition.DisplayLayout.MaxRowScrollRegions = 1
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCondition.DisplayLayout.Override.ActiveCellAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.SystemColors.Highlight
        Appearance91.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCondition.DisplayLayout.Override.ActiveRowAppearance = Appearance91
        Me.cboCondition.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCondition.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Me.cboCondition.DisplayLayout.Override.CardAreaAppearance = Appearance92
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Appearance93.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCondition.DisplayLayout.Override.CellAppearance = Appearance93
        Me.cboCondition.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCondition.DisplayLayout.Override.CellPadding = 0
        Appearance94.BackColor = System.Drawing.SystemColors.Control
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCondition.DisplayLayout.Override.GroupByRowAppearance = Appearance94
        Appearance95.TextHAlignAsString = "Left"
        Me.cboCondition.DisplayLayout.Override.HeaderAppearance = Appearance95
        Me.cboCondition.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCondition.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.Color.Silver
        Me.cboCondition.DisplayLayout.Override.RowAppearance = Appearance96
        Me.cboCondition.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCondition.DisplayLayout.Override.TemplateAddRowAppearance = Appearance97
        Me.cboCondition.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCondition.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCondition.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCondition.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboCondition.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCondition.Location = New System.Drawing.Point(115, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(514, 23)
        Me.cboCondition.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 20)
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
        Appearance98.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance98.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance98.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance98.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance98.ForeColor = System.Drawing.Color.Blue
        Appearance98.TextHAlignAsString = "Center"
        Appearance98.TextVAlignAsString = "Middle"
        Me.lblAppearAddr.Appearance = Appearance98
        Me.lblAppearAddr.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAppearAddr.Location = New System.Drawing.Point(756, 0)
        Me.lblAppearAddr.Name = "lblAppearAddr"
        Me.lblAppearAddr.Size = New System.Drawing.Size(64, 26)
        Me.lblAppearAddr.TabIndex = 38
        Me.lblAppearAddr.Text = "Ẩn menu"
        '
        'UltraLabel1
        '
        Appearance99.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance99.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance99.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance99.FontData.BoldAsString = "True"
        Appearance99.FontData.SizeInPoints = 12.0!
        Appearance99.Image = My.Resources.Resources.find
        Appearance99.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance99
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(820, 26)
        Me.UltraLabel1.TabIndex = 37
        Me.UltraLabel1.Text = "Tra cứu hàng hóa"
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
        Appearance100.FontData.BoldAsString = "True"
        Me.UltraTabControl1.SelectedTabAppearance = Appearance100
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(810, 211)
        Me.UltraTabControl1.Style = CType(13, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 2
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Thông tin tra cứu"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Quản lý truy vấn"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.UltraTabControl1.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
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
        Appearance101.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance101
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance102.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance102
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance103.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance103
        Appearance104.BackColor = System.Drawing.Color.RoyalBlue
        Appearance104.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance104.FontData.BoldAsString = "True"
        Appearance104.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance104
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance105.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance105
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance106
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance107.BackColor = System.Drawing.Color.AliceBlue
        Appearance107.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.FontData.BoldAsString = "True"
        Appearance107.TextHAlignAsString = "Left"
        Appearance107.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance107
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance108.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance108
        Appearance109.BackColor = System.Drawing.Color.AliceBlue
        Appearance109.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance109
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance110.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance110.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance110
        Me.Grid.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(820, 404)
        Me.Grid.TabIndex = 38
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
        Me.T_DetailInfo.Image = My.Resources.Resources.document_out1
        Me.T_DetailInfo.Name = "T_DetailInfo"
        Me.T_DetailInfo.ShortcutKeyDisplayString = "Ctrl+X"
        Me.T_DetailInfo.Size = New System.Drawing.Size(211, 22)
        Me.T_DetailInfo.Text = "Thông tin chi tiết"
        '
        'frmSearchPro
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
        Me.Name = "frmSearchPro"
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
