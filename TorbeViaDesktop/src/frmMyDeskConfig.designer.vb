Partial Class frmMyDeskConfig
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Grid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radListDisplay = New System.Windows.Forms.RadioButton
        Me.radURL = New System.Windows.Forms.RadioButton
        Me.radBackgroundDisplay = New System.Windows.Forms.RadioButton
        Me.pic = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddPic1 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DeletePic1 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtDMURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboDMList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radDMList = New System.Windows.Forms.RadioButton
        Me.radDMURL = New System.Windows.Forms.RadioButton
        Me.radDMBackground = New System.Windows.Forms.RadioButton
        Me.picDM = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select1 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del1 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtKHURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboKHList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radKHList = New System.Windows.Forms.RadioButton
        Me.radKHURL = New System.Windows.Forms.RadioButton
        Me.radKHBackground = New System.Windows.Forms.RadioButton
        Me.picKH = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select2 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del2 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtMHURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboMHList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radMHList = New System.Windows.Forms.RadioButton
        Me.radMHURL = New System.Windows.Forms.RadioButton
        Me.radMHBackground = New System.Windows.Forms.RadioButton
        Me.picMH = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select3 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del3 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtBHURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboBHList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radBHList = New System.Windows.Forms.RadioButton
        Me.radBHURL = New System.Windows.Forms.RadioButton
        Me.radBHBackground = New System.Windows.Forms.RadioButton
        Me.picBH = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select4 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del4 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtNVURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboNVList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radNVList = New System.Windows.Forms.RadioButton
        Me.radNVURL = New System.Windows.Forms.RadioButton
        Me.radNVBackground = New System.Windows.Forms.RadioButton
        Me.picNV = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select5 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del5 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtTTURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboTTList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radTTList = New System.Windows.Forms.RadioButton
        Me.radTTURL = New System.Windows.Forms.RadioButton
        Me.radTTBackground = New System.Windows.Forms.RadioButton
        Me.picTT = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select6 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del6 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtBCURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboBCList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radBCList = New System.Windows.Forms.RadioButton
        Me.radBCURL = New System.Windows.Forms.RadioButton
        Me.radBCBackground = New System.Windows.Forms.RadioButton
        Me.picBC = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip7 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select7 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del7 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtHTURL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboHTList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.radHTList = New System.Windows.Forms.RadioButton
        Me.radHTURL = New System.Windows.Forms.RadioButton
        Me.radHTBackground = New System.Windows.Forms.RadioButton
        Me.picHT = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ContextMenuStrip8 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Select8 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Del8 = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnNotOK = New Infragistics.Win.Misc.UltraButton
        Me.btnOK = New Infragistics.Win.Misc.UltraButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraCombo5 = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.UltraPictureBox5 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtDMURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDMList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtKHURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKHList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtMHURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMHList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.txtBHURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBHList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.txtNVURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNVList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.txtTTURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTTList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip6.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.txtBCURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBCList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip7.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox10.SuspendLayout()
        CType(Me.txtHTURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHTList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCombo5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(677, 442)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Grid1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(378, 442)
        Me.Panel1.TabIndex = 7
        '
        'Grid1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.Grid1.DisplayLayout.Appearance = Appearance1
        Me.Grid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance2
        Me.Grid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid1.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid1.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid1.DisplayLayout.InterBandSpacing = 10
        Me.Grid1.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid1.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.RoyalBlue
        Appearance4.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.Grid1.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.Grid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.Grid1.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Me.Grid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid1.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid1.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.Grid1.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Like
        Me.Grid1.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid1.DisplayLayout.Override.FilterRowAppearance = Appearance6
        Me.Grid1.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance7.BackColor = System.Drawing.Color.AliceBlue
        Appearance7.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Grid1.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.Grid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance8.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid1.DisplayLayout.Override.RowAlternateAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.AliceBlue
        Appearance9.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid1.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Me.Grid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid1.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid1.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.Grid1.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.Grid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid1.Location = New System.Drawing.Point(5, 5)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(368, 432)
        Me.Grid1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraGroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(378, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel2.Size = New System.Drawing.Size(299, 442)
        Me.Panel2.TabIndex = 6
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.txtURL)
        Me.UltraGroupBox1.Controls.Add(Me.cboList)
        Me.UltraGroupBox1.Controls.Add(Me.radListDisplay)
        Me.UltraGroupBox1.Controls.Add(Me.radURL)
        Me.UltraGroupBox1.Controls.Add(Me.radBackgroundDisplay)
        Me.UltraGroupBox1.Controls.Add(Me.pic)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(279, 422)
        Me.UltraGroupBox1.TabIndex = 5
        Me.UltraGroupBox1.Text = "Tùy chọn màn hình mặc định"
        '
        'txtURL
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.ForeColor = System.Drawing.Color.Blue
        Me.txtURL.Appearance = Appearance11
        Me.txtURL.BackColor = System.Drawing.Color.Transparent
        Me.txtURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtURL.Location = New System.Drawing.Point(37, 57)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ReadOnly = True
        Me.txtURL.Size = New System.Drawing.Size(230, 22)
        Me.txtURL.TabIndex = 8
        Me.txtURL.Text = "Http://"
        '
        'cboList
        '
        Me.cboList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboList.DisplayLayout.Appearance = Appearance12
        Me.cboList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.cboList.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.cboList.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.cboList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.Control
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboList.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
        Me.cboList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboList.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboList.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.cboList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.cboList.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboList.DisplayLayout.Override.CellAppearance = Appearance19
        Me.cboList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboList.DisplayLayout.Override.CellPadding = 0
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.cboList.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance21.TextHAlignAsString = "Left"
        Me.cboList.DisplayLayout.Override.HeaderAppearance = Appearance21
        Me.cboList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.cboList.DisplayLayout.Override.RowAppearance = Appearance22
        Me.cboList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance23
        Me.cboList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboList.Location = New System.Drawing.Point(37, 125)
        Me.cboList.Name = "cboList"
        Me.cboList.Size = New System.Drawing.Size(230, 23)
        Me.cboList.TabIndex = 7
        '
        'radListDisplay
        '
        Me.radListDisplay.AutoSize = True
        Me.radListDisplay.Location = New System.Drawing.Point(19, 102)
        Me.radListDisplay.Name = "radListDisplay"
        Me.radListDisplay.Size = New System.Drawing.Size(114, 17)
        Me.radListDisplay.TabIndex = 5
        Me.radListDisplay.Text = "Hiển thị Danh sách"
        Me.radListDisplay.UseVisualStyleBackColor = True
        '
        'radURL
        '
        Me.radURL.AutoSize = True
        Me.radURL.BackColor = System.Drawing.Color.Transparent
        Me.radURL.Location = New System.Drawing.Point(19, 34)
        Me.radURL.Name = "radURL"
        Me.radURL.Size = New System.Drawing.Size(138, 17)
        Me.radURL.TabIndex = 5
        Me.radURL.Text = "Hiển thị Địa chỉ Website"
        Me.radURL.UseVisualStyleBackColor = False
        '
        'radBackgroundDisplay
        '
        Me.radBackgroundDisplay.AutoSize = True
        Me.radBackgroundDisplay.Checked = True
        Me.radBackgroundDisplay.Location = New System.Drawing.Point(19, 168)
        Me.radBackgroundDisplay.Name = "radBackgroundDisplay"
        Me.radBackgroundDisplay.Size = New System.Drawing.Size(106, 17)
        Me.radBackgroundDisplay.TabIndex = 5
        Me.radBackgroundDisplay.TabStop = True
        Me.radBackgroundDisplay.Text = "Hiển thị Hình nền"
        Me.radBackgroundDisplay.UseVisualStyleBackColor = True
        '
        'pic
        '
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance24.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.pic.Appearance = Appearance24
        Me.pic.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.pic.ContextMenuStrip = Me.ctMenu
        Me.pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic.Location = New System.Drawing.Point(37, 191)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(230, 193)
        Me.pic.TabIndex = 3
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddPic1, Me.T_DeletePic1})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(134, 48)
        '
        'T_AddPic1
        '
        Me.T_AddPic1.ForeColor = System.Drawing.Color.Navy
        Me.T_AddPic1.Image = My.Resources.Resources.check
        Me.T_AddPic1.Name = "T_AddPic1"
        Me.T_AddPic1.Size = New System.Drawing.Size(133, 22)
        Me.T_AddPic1.Text = "Chọn hình"
        '
        'T_DeletePic1
        '
        Me.T_DeletePic1.ForeColor = System.Drawing.Color.Navy
        Me.T_DeletePic1.Image = My.Resources.Resources.delete1
        Me.T_DeletePic1.Name = "T_DeletePic1"
        Me.T_DeletePic1.Size = New System.Drawing.Size(133, 22)
        Me.T_DeletePic1.Text = "Xóa"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(677, 442)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraGroupBox2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel5.Size = New System.Drawing.Size(677, 442)
        Me.Panel5.TabIndex = 7
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.txtDMURL)
        Me.UltraGroupBox2.Controls.Add(Me.cboDMList)
        Me.UltraGroupBox2.Controls.Add(Me.radDMList)
        Me.UltraGroupBox2.Controls.Add(Me.radDMURL)
        Me.UltraGroupBox2.Controls.Add(Me.radDMBackground)
        Me.UltraGroupBox2.Controls.Add(Me.picDM)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox2.TabIndex = 5
        Me.UltraGroupBox2.Text = "Tùy chọn màn hình danh mục mặc định"
        '
        'txtDMURL
        '
        Appearance25.ForeColor = System.Drawing.Color.Blue
        Me.txtDMURL.Appearance = Appearance25
        Me.txtDMURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDMURL.Location = New System.Drawing.Point(49, 55)
        Me.txtDMURL.Name = "txtDMURL"
        Me.txtDMURL.Size = New System.Drawing.Size(218, 22)
        Me.txtDMURL.TabIndex = 8
        Me.txtDMURL.Text = "Http://"
        '
        'cboDMList
        '
        Me.cboDMList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboDMList.DisplayLayout.Appearance = Appearance26
        Me.cboDMList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboDMList.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboDMList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDMList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDMList.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDMList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.cboDMList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboDMList.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.cboDMList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboDMList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboDMList.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboDMList.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.cboDMList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboDMList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.cboDMList.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboDMList.DisplayLayout.Override.CellAppearance = Appearance33
        Me.cboDMList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboDMList.DisplayLayout.Override.CellPadding = 0
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.cboDMList.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance35.TextHAlignAsString = "Left"
        Me.cboDMList.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.cboDMList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboDMList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.cboDMList.DisplayLayout.Override.RowAppearance = Appearance36
        Me.cboDMList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboDMList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance37
        Me.cboDMList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboDMList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboDMList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboDMList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboDMList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboDMList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDMList.Location = New System.Drawing.Point(49, 134)
        Me.cboDMList.Name = "cboDMList"
        Me.cboDMList.Size = New System.Drawing.Size(218, 23)
        Me.cboDMList.TabIndex = 7
        '
        'radDMList
        '
        Me.radDMList.AutoSize = True
        Me.radDMList.Location = New System.Drawing.Point(19, 112)
        Me.radDMList.Name = "radDMList"
        Me.radDMList.Size = New System.Drawing.Size(114, 17)
        Me.radDMList.TabIndex = 5
        Me.radDMList.Text = "Hiển thị Danh sách"
        Me.radDMList.UseVisualStyleBackColor = True
        '
        'radDMURL
        '
        Me.radDMURL.AutoSize = True
        Me.radDMURL.Location = New System.Drawing.Point(19, 33)
        Me.radDMURL.Name = "radDMURL"
        Me.radDMURL.Size = New System.Drawing.Size(138, 17)
        Me.radDMURL.TabIndex = 5
        Me.radDMURL.Text = "Hiển thị Địa chỉ Website"
        Me.radDMURL.UseVisualStyleBackColor = True
        '
        'radDMBackground
        '
        Me.radDMBackground.AutoSize = True
        Me.radDMBackground.Checked = True
        Me.radDMBackground.Location = New System.Drawing.Point(19, 196)
        Me.radDMBackground.Name = "radDMBackground"
        Me.radDMBackground.Size = New System.Drawing.Size(106, 17)
        Me.radDMBackground.TabIndex = 5
        Me.radDMBackground.TabStop = True
        Me.radDMBackground.Text = "Hiển thị Hình nền"
        Me.radDMBackground.UseVisualStyleBackColor = True
        '
        'picDM
        '
        Appearance38.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance38.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picDM.Appearance = Appearance38
        Me.picDM.BorderShadowColor = System.Drawing.Color.Empty
        Me.picDM.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picDM.ContextMenuStrip = Me.ContextMenuStrip1
        Me.picDM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDM.Location = New System.Drawing.Point(49, 219)
        Me.picDM.Name = "picDM"
        Me.picDM.Size = New System.Drawing.Size(230, 190)
        Me.picDM.TabIndex = 3
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select1, Me.T_Del1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(134, 48)
        '
        'T_Select1
        '
        Me.T_Select1.ForeColor = System.Drawing.Color.Navy
        Me.T_Select1.Image = My.Resources.Resources.check
        Me.T_Select1.Name = "T_Select1"
        Me.T_Select1.Size = New System.Drawing.Size(133, 22)
        Me.T_Select1.Text = "Chọn hình"
        '
        'T_Del1
        '
        Me.T_Del1.ForeColor = System.Drawing.Color.Navy
        Me.T_Del1.Image = My.Resources.Resources.delete1
        Me.T_Del1.Name = "T_Del1"
        Me.T_Del1.Size = New System.Drawing.Size(133, 22)
        Me.T_Del1.Text = "Xóa"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(677, 442)
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.UltraGroupBox3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel6.Size = New System.Drawing.Size(677, 442)
        Me.Panel6.TabIndex = 8
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.txtKHURL)
        Me.UltraGroupBox3.Controls.Add(Me.cboKHList)
        Me.UltraGroupBox3.Controls.Add(Me.radKHList)
        Me.UltraGroupBox3.Controls.Add(Me.radKHURL)
        Me.UltraGroupBox3.Controls.Add(Me.radKHBackground)
        Me.UltraGroupBox3.Controls.Add(Me.picKH)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox3.TabIndex = 5
        Me.UltraGroupBox3.Text = "Tùy chọn màn hình kho hàng mặc định"
        '
        'txtKHURL
        '
        Appearance39.ForeColor = System.Drawing.Color.Blue
        Me.txtKHURL.Appearance = Appearance39
        Me.txtKHURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKHURL.Location = New System.Drawing.Point(57, 53)
        Me.txtKHURL.Name = "txtKHURL"
        Me.txtKHURL.Size = New System.Drawing.Size(218, 22)
        Me.txtKHURL.TabIndex = 14
        Me.txtKHURL.Text = "Http://"
        '
        'cboKHList
        '
        Me.cboKHList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboKHList.DisplayLayout.Appearance = Appearance40
        Me.cboKHList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.ColHeadersVisible = False
        Me.cboKHList.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboKHList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboKHList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.cboKHList.DisplayLayout.GroupByBox.Appearance = Appearance41
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboKHList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance42
        Me.cboKHList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.BackColor2 = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboKHList.DisplayLayout.GroupByBox.PromptAppearance = Appearance43
        Me.cboKHList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboKHList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboKHList.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboKHList.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.cboKHList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboKHList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Me.cboKHList.DisplayLayout.Override.CardAreaAppearance = Appearance46
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboKHList.DisplayLayout.Override.CellAppearance = Appearance47
        Me.cboKHList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboKHList.DisplayLayout.Override.CellPadding = 0
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.cboKHList.DisplayLayout.Override.GroupByRowAppearance = Appearance48
        Appearance49.TextHAlignAsString = "Left"
        Me.cboKHList.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.cboKHList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboKHList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.cboKHList.DisplayLayout.Override.RowAppearance = Appearance50
        Me.cboKHList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboKHList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.cboKHList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboKHList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboKHList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboKHList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboKHList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboKHList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboKHList.Location = New System.Drawing.Point(57, 132)
        Me.cboKHList.Name = "cboKHList"
        Me.cboKHList.Size = New System.Drawing.Size(218, 23)
        Me.cboKHList.TabIndex = 13
        '
        'radKHList
        '
        Me.radKHList.AutoSize = True
        Me.radKHList.Location = New System.Drawing.Point(27, 110)
        Me.radKHList.Name = "radKHList"
        Me.radKHList.Size = New System.Drawing.Size(114, 17)
        Me.radKHList.TabIndex = 12
        Me.radKHList.Text = "Hiển thị Danh sách"
        Me.radKHList.UseVisualStyleBackColor = True
        '
        'radKHURL
        '
        Me.radKHURL.AutoSize = True
        Me.radKHURL.Location = New System.Drawing.Point(27, 31)
        Me.radKHURL.Name = "radKHURL"
        Me.radKHURL.Size = New System.Drawing.Size(138, 17)
        Me.radKHURL.TabIndex = 10
        Me.radKHURL.Text = "Hiển thị Địa chỉ Website"
        Me.radKHURL.UseVisualStyleBackColor = True
        '
        'radKHBackground
        '
        Me.radKHBackground.AutoSize = True
        Me.radKHBackground.Checked = True
        Me.radKHBackground.Location = New System.Drawing.Point(27, 194)
        Me.radKHBackground.Name = "radKHBackground"
        Me.radKHBackground.Size = New System.Drawing.Size(106, 17)
        Me.radKHBackground.TabIndex = 11
        Me.radKHBackground.TabStop = True
        Me.radKHBackground.Text = "Hiển thị Hình nền"
        Me.radKHBackground.UseVisualStyleBackColor = True
        '
        'picKH
        '
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance52.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picKH.Appearance = Appearance52
        Me.picKH.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picKH.ContextMenuStrip = Me.ContextMenuStrip2
        Me.picKH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picKH.Location = New System.Drawing.Point(57, 217)
        Me.picKH.Name = "picKH"
        Me.picKH.Size = New System.Drawing.Size(230, 190)
        Me.picKH.TabIndex = 9
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select2, Me.T_Del2})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(134, 48)
        '
        'T_Select2
        '
        Me.T_Select2.ForeColor = System.Drawing.Color.Navy
        Me.T_Select2.Image = My.Resources.Resources.check
        Me.T_Select2.Name = "T_Select2"
        Me.T_Select2.Size = New System.Drawing.Size(133, 22)
        Me.T_Select2.Text = "Chọn hình"
        '
        'T_Del2
        '
        Me.T_Del2.ForeColor = System.Drawing.Color.Navy
        Me.T_Del2.Image = My.Resources.Resources.delete1
        Me.T_Del2.Name = "T_Del2"
        Me.T_Del2.Size = New System.Drawing.Size(133, 22)
        Me.T_Del2.Text = "Xóa"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(677, 442)
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.UltraGroupBox4)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel7.Size = New System.Drawing.Size(677, 442)
        Me.Panel7.TabIndex = 8
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.txtMHURL)
        Me.UltraGroupBox4.Controls.Add(Me.cboMHList)
        Me.UltraGroupBox4.Controls.Add(Me.radMHList)
        Me.UltraGroupBox4.Controls.Add(Me.radMHURL)
        Me.UltraGroupBox4.Controls.Add(Me.radMHBackground)
        Me.UltraGroupBox4.Controls.Add(Me.picMH)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox4.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox4.TabIndex = 5
        Me.UltraGroupBox4.Text = "Tùy chọn màn hình mua hàng mặc định"
        '
        'txtMHURL
        '
        Appearance53.ForeColor = System.Drawing.Color.Blue
        Me.txtMHURL.Appearance = Appearance53
        Me.txtMHURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMHURL.Location = New System.Drawing.Point(55, 55)
        Me.txtMHURL.Name = "txtMHURL"
        Me.txtMHURL.Size = New System.Drawing.Size(218, 22)
        Me.txtMHURL.TabIndex = 14
        Me.txtMHURL.Text = "Http://"
        '
        'cboMHList
        '
        Me.cboMHList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboMHList.DisplayLayout.Appearance = Appearance54
        Me.cboMHList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.ColHeadersVisible = False
        Me.cboMHList.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboMHList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMHList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance55.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance55.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMHList.DisplayLayout.GroupByBox.Appearance = Appearance55
        Appearance56.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMHList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance56
        Me.cboMHList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance57.BackColor2 = System.Drawing.SystemColors.Control
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance57.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMHList.DisplayLayout.GroupByBox.PromptAppearance = Appearance57
        Me.cboMHList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboMHList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Appearance58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMHList.DisplayLayout.Override.ActiveCellAppearance = Appearance58
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMHList.DisplayLayout.Override.ActiveRowAppearance = Appearance59
        Me.cboMHList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboMHList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Me.cboMHList.DisplayLayout.Override.CardAreaAppearance = Appearance60
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Appearance61.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboMHList.DisplayLayout.Override.CellAppearance = Appearance61
        Me.cboMHList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboMHList.DisplayLayout.Override.CellPadding = 0
        Appearance62.BackColor = System.Drawing.SystemColors.Control
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMHList.DisplayLayout.Override.GroupByRowAppearance = Appearance62
        Appearance63.TextHAlignAsString = "Left"
        Me.cboMHList.DisplayLayout.Override.HeaderAppearance = Appearance63
        Me.cboMHList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboMHList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.cboMHList.DisplayLayout.Override.RowAppearance = Appearance64
        Me.cboMHList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance65.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboMHList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance65
        Me.cboMHList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboMHList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboMHList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboMHList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboMHList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboMHList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMHList.Location = New System.Drawing.Point(55, 134)
        Me.cboMHList.Name = "cboMHList"
        Me.cboMHList.Size = New System.Drawing.Size(218, 23)
        Me.cboMHList.TabIndex = 13
        '
        'radMHList
        '
        Me.radMHList.AutoSize = True
        Me.radMHList.Location = New System.Drawing.Point(25, 112)
        Me.radMHList.Name = "radMHList"
        Me.radMHList.Size = New System.Drawing.Size(114, 17)
        Me.radMHList.TabIndex = 12
        Me.radMHList.Text = "Hiển thị Danh sách"
        Me.radMHList.UseVisualStyleBackColor = True
        '
        'radMHURL
        '
        Me.radMHURL.AutoSize = True
        Me.radMHURL.Location = New System.Drawing.Point(25, 33)
        Me.radMHURL.Name = "radMHURL"
        Me.radMHURL.Size = New System.Drawing.Size(138, 17)
        Me.radMHURL.TabIndex = 10
        Me.radMHURL.Text = "Hiển thị Địa chỉ Website"
        Me.radMHURL.UseVisualStyleBackColor = True
        '
        'radMHBackground
        '
        Me.radMHBackground.AutoSize = True
        Me.radMHBackground.Checked = True
        Me.radMHBackground.Location = New System.Drawing.Point(25, 196)
        Me.radMHBackground.Name = "radMHBackground"
        Me.radMHBackground.Size = New System.Drawing.Size(106, 17)
        Me.radMHBackground.TabIndex = 11
        Me.radMHBackground.TabStop = True
        Me.radMHBackground.Text = "Hiển thị Hình nền"
        Me.radMHBackground.UseVisualStyleBackColor = True
        '
        'picMH
        '
        Appearance66.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance66.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picMH.Appearance = Appearance66
        Me.picMH.BorderShadowColor = System.Drawing.Color.Empty
        Me.picMH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picMH.ContextMenuStrip = Me.ContextMenuStrip3
        Me.picMH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMH.Location = New System.Drawing.Point(55, 219)
        Me.picMH.Name = "picMH"
        Me.picMH.Size = New System.Drawing.Size(230, 190)
        Me.picMH.TabIndex = 9
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select3, Me.T_Del3})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(134, 48)
        '
        'T_Select3
        '
        Me.T_Select3.ForeColor = System.Drawing.Color.Navy
        Me.T_Select3.Image = My.Resources.Resources.check
        Me.T_Select3.Name = "T_Select3"
        Me.T_Select3.Size = New System.Drawing.Size(133, 22)
        Me.T_Select3.Text = "Chọn hình"
        '
        'T_Del3
        '
        Me.T_Del3.ForeColor = System.Drawing.Color.Navy
        Me.T_Del3.Image = My.Resources.Resources.delete1
        Me.T_Del3.Name = "T_Del3"
        Me.T_Del3.Size = New System.Drawing.Size(133, 22)
        Me.T_Del3.Text = "Xóa"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(677, 442)
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.UltraGroupBox5)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel8.Size = New System.Drawing.Size(677, 442)
        Me.Panel8.TabIndex = 8
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.txtBHURL)
        Me.UltraGroupBox5.Controls.Add(Me.cboBHList)
        Me.UltraGroupBox5.Controls.Add(Me.radBHList)
        Me.UltraGroupBox5.Controls.Add(Me.radBHURL)
        Me.UltraGroupBox5.Controls.Add(Me.radBHBackground)
        Me.UltraGroupBox5.Controls.Add(Me.picBH)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox5.TabIndex = 5
        Me.UltraGroupBox5.Text = "Tùy chọn màn hình bán hàng mặc định"
        '
        'txtBHURL
        '
        Appearance67.ForeColor = System.Drawing.Color.Blue
        Me.txtBHURL.Appearance = Appearance67
        Me.txtBHURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBHURL.Location = New System.Drawing.Point(49, 55)
        Me.txtBHURL.Name = "txtBHURL"
        Me.txtBHURL.Size = New System.Drawing.Size(218, 22)
        Me.txtBHURL.TabIndex = 14
        Me.txtBHURL.Text = "Http://"
        '
        'cboBHList
        '
        Me.cboBHList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBHList.DisplayLayout.Appearance = Appearance68
        Me.cboBHList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.ColHeadersVisible = False
        Me.cboBHList.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboBHList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBHList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance69.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBHList.DisplayLayout.GroupByBox.Appearance = Appearance69
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBHList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance70
        Me.cboBHList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance71.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance71.BackColor2 = System.Drawing.SystemColors.Control
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance71.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBHList.DisplayLayout.GroupByBox.PromptAppearance = Appearance71
        Me.cboBHList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBHList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBHList.DisplayLayout.Override.ActiveCellAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBHList.DisplayLayout.Override.ActiveRowAppearance = Appearance73
        Me.cboBHList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBHList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Me.cboBHList.DisplayLayout.Override.CardAreaAppearance = Appearance74
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Appearance75.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBHList.DisplayLayout.Override.CellAppearance = Appearance75
        Me.cboBHList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBHList.DisplayLayout.Override.CellPadding = 0
        Appearance76.BackColor = System.Drawing.SystemColors.Control
        Appearance76.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance76.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance76.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBHList.DisplayLayout.Override.GroupByRowAppearance = Appearance76
        Appearance77.TextHAlignAsString = "Left"
        Me.cboBHList.DisplayLayout.Override.HeaderAppearance = Appearance77
        Me.cboBHList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBHList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Me.cboBHList.DisplayLayout.Override.RowAppearance = Appearance78
        Me.cboBHList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBHList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance79
        Me.cboBHList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBHList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBHList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBHList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboBHList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboBHList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBHList.Location = New System.Drawing.Point(49, 134)
        Me.cboBHList.Name = "cboBHList"
        Me.cboBHList.Size = New System.Drawing.Size(218, 23)
        Me.cboBHList.TabIndex = 13
        '
        'radBHList
        '
        Me.radBHList.AutoSize = True
        Me.radBHList.Location = New System.Drawing.Point(19, 112)
        Me.radBHList.Name = "radBHList"
        Me.radBHList.Size = New System.Drawing.Size(114, 17)
        Me.radBHList.TabIndex = 12
        Me.radBHList.Text = "Hiển thị Danh sách"
        Me.radBHList.UseVisualStyleBackColor = True
        '
        'radBHURL
        '
        Me.radBHURL.AutoSize = True
        Me.radBHURL.Location = New System.Drawing.Point(19, 33)
        Me.radBHURL.Name = "radBHURL"
        Me.radBHURL.Size = New System.Drawing.Size(138, 17)
        Me.radBHURL.TabIndex = 10
        Me.radBHURL.Text = "Hiển thị Địa chỉ Website"
        Me.radBHURL.UseVisualStyleBackColor = True
        '
        'radBHBackground
        '
        Me.radBHBackground.AutoSize = True
        Me.radBHBackground.Checked = True
        Me.radBHBackground.Location = New System.Drawing.Point(19, 196)
        Me.radBHBackground.Name = "radBHBackground"
        Me.radBHBackground.Size = New System.Drawing.Size(106, 17)
        Me.radBHBackground.TabIndex = 11
        Me.radBHBackground.TabStop = True
        Me.radBHBackground.Text = "Hiển thị Hình nền"
        Me.radBHBackground.UseVisualStyleBackColor = True
        '
        'picBH
        '
        Appearance80.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance80.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picBH.Appearance = Appearance80
        Me.picBH.BorderShadowColor = System.Drawing.Color.Empty
        Me.picBH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picBH.ContextMenuStrip = Me.ContextMenuStrip4
        Me.picBH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBH.Location = New System.Drawing.Point(49, 219)
        Me.picBH.Name = "picBH"
        Me.picBH.Size = New System.Drawing.Size(230, 190)
        Me.picBH.TabIndex = 9
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select4, Me.T_Del4})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(134, 48)
        '
        'T_Select4
        '
        Me.T_Select4.ForeColor = System.Drawing.Color.Navy
        Me.T_Select4.Image = My.Resources.Resources.check
        Me.T_Select4.Name = "T_Select4"
        Me.T_Select4.Size = New System.Drawing.Size(133, 22)
        Me.T_Select4.Text = "Chọn hình"
        '
        'T_Del4
        '
        Me.T_Del4.ForeColor = System.Drawing.Color.Navy
        Me.T_Del4.Image = My.Resources.Resources.delete1
        Me.T_Del4.Name = "T_Del4"
        Me.T_Del4.Size = New System.Drawing.Size(133, 22)
        Me.T_Del4.Text = "Xóa"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(677, 442)
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.UltraGroupBox7)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel9.Size = New System.Drawing.Size(677, 442)
        Me.Panel9.TabIndex = 8
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Controls.Add(Me.txtNVURL)
        Me.UltraGroupBox7.Controls.Add(Me.cboNVList)
        Me.UltraGroupBox7.Controls.Add(Me.radNVList)
        Me.UltraGroupBox7.Controls.Add(Me.radNVURL)
        Me.UltraGroupBox7.Controls.Add(Me.radNVBackground)
        Me.UltraGroupBox7.Controls.Add(Me.picNV)
        Me.UltraGroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox7.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox7.TabIndex = 5
        Me.UltraGroupBox7.Text = "Tùy chọn màn hình nhân viên mặc định"
        '
        'txtNVURL
        '
        Appearance81.ForeColor = System.Drawing.Color.Blue
        Me.txtNVURL.Appearance = Appearance81
        Me.txtNVURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNVURL.Location = New System.Drawing.Point(58, 55)
        Me.txtNVURL.Name = "txtNVURL"
        Me.txtNVURL.Size = New System.Drawing.Size(218, 22)
        Me.txtNVURL.TabIndex = 14
        Me.txtNVURL.Text = "Http://"
        '
        'cboNVList
        '
        Me.cboNVList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboNVList.DisplayLayout.Appearance = Appearance82
        Me.cboNVList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand7.ColHeadersVisible = False
        Me.cboNVList.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboNVList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNVList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance83.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNVList.DisplayLayout.GroupByBox.Appearance = Appearance83
        Appearance84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNVList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance84
        Me.cboNVList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance85.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance85.BackColor2 = System.Drawing.SystemColors.Control
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance85.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNVList.DisplayLayout.GroupByBox.PromptAppearance = Appearance85
        Me.cboNVList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboNVList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboNVList.DisplayLayout.Override.ActiveCellAppearance = Appearance86
        Appearance87.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance87.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboNVList.DisplayLayout.Override.ActiveRowAppearance = Appearance87
        Me.cboNVList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboNVList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Me.cboNVList.DisplayLayout.Override.CardAreaAppearance = Appearance88
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Appearance89.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboNVList.DisplayLayout.Override.CellAppearance = Appearance89
        Me.cboNVList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboNVList.DisplayLayout.Override.CellPadding = 0
        Appearance90.BackColor = System.Drawing.SystemColors.Control
        Appearance90.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance90.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance90.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNVList.DisplayLayout.Override.GroupByRowAppearance = Appearance90
        Appearance91.TextHAlignAsString = "Left"
        Me.cboNVList.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.cboNVList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboNVList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.cboNVList.DisplayLayout.Override.RowAppearance = Appearance92
        Me.cboNVList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance93.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboNVList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance93
        Me.cboNVList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboNVList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboNVList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboNVList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboNVList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboNVList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNVList.Location = New System.Drawing.Point(58, 134)
        Me.cboNVList.Name = "cboNVList"
        Me.cboNVList.Size = New System.Drawing.Size(218, 23)
        Me.cboNVList.TabIndex = 13
        '
        'radNVList
        '
        Me.radNVList.AutoSize = True
        Me.radNVList.Location = New System.Drawing.Point(28, 112)
        Me.radNVList.Name = "radNVList"
        Me.radNVList.Size = New System.Drawing.Size(114, 17)
        Me.radNVList.TabIndex = 12
        Me.radNVList.Text = "Hiển thị Danh sách"
        Me.radNVList.UseVisualStyleBackColor = True
        '
        'radNVURL
        '
        Me.radNVURL.AutoSize = True
        Me.radNVURL.Location = New System.Drawing.Point(28, 33)
        Me.radNVURL.Name = "radNVURL"
        Me.radNVURL.Size = New System.Drawing.Size(138, 17)
        Me.radNVURL.TabIndex = 10
        Me.radNVURL.Text = "Hiển thị Địa chỉ Website"
        Me.radNVURL.UseVisualStyleBackColor = True
        '
        'radNVBackground
        '
        Me.radNVBackground.AutoSize = True
        Me.radNVBackground.Checked = True
        Me.radNVBackground.Location = New System.Drawing.Point(28, 196)
        Me.radNVBackground.Name = "radNVBackground"
        Me.radNVBackground.Size = New System.Drawing.Size(106, 17)
        Me.radNVBackground.TabIndex = 11
        Me.radNVBackground.TabStop = True
        Me.radNVBackground.Text = "Hiển thị Hình nền"
        Me.radNVBackground.UseVisualStyleBackColor = True
        '
        'picNV
        '
        Appearance94.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance94.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picNV.Appearance = Appearance94
        Me.picNV.BorderShadowColor = System.Drawing.Color.Empty
        Me.picNV.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picNV.ContextMenuStrip = Me.ContextMenuStrip5
        Me.picNV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picNV.Location = New System.Drawing.Point(58, 219)
        Me.picNV.Name = "picNV"
        Me.picNV.Size = New System.Drawing.Size(230, 190)
        Me.picNV.TabIndex = 9
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select5, Me.T_Del5})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(134, 48)
        '
        'T_Select5
        '
        Me.T_Select5.ForeColor = System.Drawing.Color.Navy
        Me.T_Select5.Image = My.Resources.Resources.check
        Me.T_Select5.Name = "T_Select5"
        Me.T_Select5.Size = New System.Drawing.Size(133, 22)
        Me.T_Select5.Text = "Chọn hình"
        '
        'T_Del5
        '
        Me.T_Del5.ForeColor = System.Drawing.Color.Navy
        Me.T_Del5.Image = My.Resources.Resources.delete1
        Me.T_Del5.Name = "T_Del5"
        Me.T_Del5.Size = New System.Drawing.Size(133, 22)
        Me.T_Del5.Text = "Xóa"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Panel10)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(677, 442)
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.UltraGroupBox8)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel10.Size = New System.Drawing.Size(677, 442)
        Me.Panel10.TabIndex = 8
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Controls.Add(Me.txtTTURL)
        Me.UltraGroupBox8.Controls.Add(Me.cboTTList)
        Me.UltraGroupBox8.Controls.Add(Me.radTTList)
        Me.UltraGroupBox8.Controls.Add(Me.radTTURL)
        Me.UltraGroupBox8.Controls.Add(Me.radTTBackground)
        Me.UltraGroupBox8.Controls.Add(Me.picTT)
        Me.UltraGroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox8.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox8.TabIndex = 5
        Me.UltraGroupBox8.Text = "Tùy chọn màn hình tiền tệ mặc định"
        '
        'txtTTURL
        '
        Appearance95.ForeColor = System.Drawing.Color.Blue
        Me.txtTTURL.Appearance = Appearance95
        Me.txtTTURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTTURL.Location = New System.Drawing.Point(55, 55)
        Me.txtTTURL.Name = "txtTTURL"
        Me.txtTTURL.Size = New System.Drawing.Size(218, 22)
        Me.txtTTURL.TabIndex = 14
        Me.txtTTURL.Text = "Http://"
        '
        'cboTTList
        '
        Me.cboTTList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboTTList.DisplayLayout.Appearance = Appearance96
        Me.cboTTList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand8.ColHeadersVisible = False
        Me.cboTTList.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboTTList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTTList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTTList.DisplayLayout.GroupByBox.Appearance = Appearance97
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTTList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance98
        Me.cboTTList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance99.BackColor2 = System.Drawing.SystemColors.Control
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTTList.DisplayLayout.GroupByBox.PromptAppearance = Appearance99
        Me.cboTTList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboTTList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTTList.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance101.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTTList.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.cboTTList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboTTList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Me.cboTTList.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Appearance103.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboTTList.DisplayLayout.Override.CellAppearance = Appearance103
        Me.cboTTList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboTTList.DisplayLayout.Override.CellPadding = 0
        Appearance104.BackColor = System.Drawing.SystemColors.Control
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.cboTTList.DisplayLayout.Override.GroupByRowAppearance = Appearance104
        Appearance105.TextHAlignAsString = "Left"
        Me.cboTTList.DisplayLayout.Override.HeaderAppearance = Appearance105
        Me.cboTTList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboTTList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.cboTTList.DisplayLayout.Override.RowAppearance = Appearance106
        Me.cboTTList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance107.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboTTList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance107
        Me.cboTTList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboTTList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboTTList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboTTList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboTTList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboTTList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTTList.Location = New System.Drawing.Point(55, 134)
        Me.cboTTList.Name = "cboTTList"
        Me.cboTTList.Size = New System.Drawing.Size(218, 23)
        Me.cboTTList.TabIndex = 13
        '
        'radTTList
        '
        Me.radTTList.AutoSize = True
        Me.radTTList.Location = New System.Drawing.Point(25, 112)
        Me.radTTList.Name = "radTTList"
        Me.radTTList.Size = New System.Drawing.Size(114, 17)
        Me.radTTList.TabIndex = 12
        Me.radTTList.Text = "Hiển thị Danh sách"
        Me.radTTList.UseVisualStyleBackColor = True
        '
        'radTTURL
        '
        Me.radTTURL.AutoSize = True
        Me.radTTURL.Location = New System.Drawing.Point(25, 33)
        Me.radTTURL.Name = "radTTURL"
        Me.radTTURL.Size = New System.Drawing.Size(138, 17)
        Me.radTTURL.TabIndex = 10
        Me.radTTURL.Text = "Hiển thị Địa chỉ Website"
        Me.radTTURL.UseVisualStyleBackColor = True
        '
        'radTTBackground
        '
        Me.radTTBackground.AutoSize = True
        Me.radTTBackground.Checked = True
        Me.radTTBackground.Location = New System.Drawing.Point(25, 196)
        Me.radTTBackground.Name = "radTTBackground"
        Me.radTTBackground.Size = New System.Drawing.Size(106, 17)
        Me.radTTBackground.TabIndex = 11
        Me.radTTBackground.TabStop = True
        Me.radTTBackground.Text = "Hiển thị Hình nền"
        Me.radTTBackground.UseVisualStyleBackColor = True
        '
        'picTT
        '
        Appearance108.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance108.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picTT.Appearance = Appearance108
        Me.picTT.BorderShadowColor = System.Drawing.Color.Empty
        Me.picTT.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picTT.ContextMenuStrip = Me.ContextMenuStrip6
        Me.picTT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTT.Location = New System.Drawing.Point(55, 219)
        Me.picTT.Name = "picTT"
        Me.picTT.Size = New System.Drawing.Size(230, 190)
        Me.picTT.TabIndex = 9
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select6, Me.T_Del6})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(134, 48)
        '
        'T_Select6
        '
        Me.T_Select6.ForeColor = System.Drawing.Color.Navy
        Me.T_Select6.Image = My.Resources.Resources.check
        Me.T_Select6.Name = "T_Select6"
        Me.T_Select6.Size = New System.Drawing.Size(133, 22)
        Me.T_Select6.Text = "Chọn hình"
        '
        'T_Del6
        '
        Me.T_Del6.ForeColor = System.Drawing.Color.Navy
        Me.T_Del6.Image = My.Resources.Resources.delete1
        Me.T_Del6.Name = "T_Del6"
        Me.T_Del6.Size = New System.Drawing.Size(133, 22)
        Me.T_Del6.Text = "Xóa"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(677, 442)
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.UltraGroupBox9)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel11.Size = New System.Drawing.Size(677, 442)
        Me.Panel11.TabIndex = 8
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Controls.Add(Me.txtBCURL)
        Me.UltraGroupBox9.Controls.Add(Me.cboBCList)
        Me.UltraGroupBox9.Controls.Add(Me.radBCList)
        Me.UltraGroupBox9.Controls.Add(Me.radBCURL)
        Me.UltraGroupBox9.Controls.Add(Me.radBCBackground)
        Me.UltraGroupBox9.Controls.Add(Me.picBC)
        Me.UltraGroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox9.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox9.TabIndex = 5
        Me.UltraGroupBox9.Text = "Tùy chọn màn hình báo cáo mặc định"
        '
        'txtBCURL
        '
        Appearance109.ForeColor = System.Drawing.Color.Blue
        Me.txtBCURL.Appearance = Appearance109
        Me.txtBCURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBCURL.Location = New System.Drawing.Point(56, 54)
        Me.txtBCURL.Name = "txtBCURL"
        Me.txtBCURL.Size = New System.Drawing.Size(218, 22)
        Me.txtBCURL.TabIndex = 14
        Me.txtBCURL.Text = "Http://"
        '
        'cboBCList
        '
        Me.cboBCList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Appearance110.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBCList.DisplayLayout.Appearance = Appearance110
        Me.cboBCList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand9.ColHeadersVisible = False
        Me.cboBCList.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboBCList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBCList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance111.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance111.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance111.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBCList.DisplayLayout.GroupByBox.Appearance = Appearance111
        Appearance112.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBCList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance112
        Me.cboBCList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance113.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance113.BackColor2 = System.Drawing.SystemColors.Control
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBCList.DisplayLayout.GroupByBox.PromptAppearance = Appearance113
        Me.cboBCList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBCList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBCList.DisplayLayout.Override.ActiveCellAppearance = Appearance114
        Appearance115.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance115.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBCList.DisplayLayout.Override.ActiveRowAppearance = Appearance115
        Me.cboBCList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBCList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Me.cboBCList.DisplayLayout.Override.CardAreaAppearance = Appearance116
        Appearance117.BorderColor = System.Drawing.Color.Silver
        Appearance117.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBCList.DisplayLayout.Override.CellAppearance = Appearance117
        Me.cboBCList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBCList.DisplayLayout.Override.CellPadding = 0
        Appearance118.BackColor = System.Drawing.SystemColors.Control
        Appearance118.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance118.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance118.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBCList.DisplayLayout.Override.GroupByRowAppearance = Appearance118
        Appearance119.TextHAlignAsString = "Left"
        Me.cboBCList.DisplayLayout.Override.HeaderAppearance = Appearance119
        Me.cboBCList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBCList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance120.BackColor = System.Drawing.SystemColors.Window
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Me.cboBCList.DisplayLayout.Override.RowAppearance = Appearance120
        Me.cboBCList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance121.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBCList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance121
        Me.cboBCList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBCList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBCList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBCList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboBCList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboBCList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBCList.Location = New System.Drawing.Point(56, 133)
        Me.cboBCList.Name = "cboBCList"
        Me.cboBCList.Size = New System.Drawing.Size(218, 23)
        Me.cboBCList.TabIndex = 13
        '
        'radBCList
        '
        Me.radBCList.AutoSize = True
        Me.radBCList.Location = New System.Drawing.Point(26, 111)
        Me.radBCList.Name = "radBCList"
        Me.radBCList.Size = New System.Drawing.Size(114, 17)
        Me.radBCList.TabIndex = 12
        Me.radBCList.Text = "Hiển thị Danh sách"
        Me.radBCList.UseVisualStyleBackColor = True
        '
        'radBCURL
        '
        Me.radBCURL.AutoSize = True
        Me.radBCURL.Location = New System.Drawing.Point(26, 32)
        Me.radBCURL.Name = "radBCURL"
        Me.radBCURL.Size = New System.Drawing.Size(138, 17)
        Me.radBCURL.TabIndex = 10
        Me.radBCURL.Text = "Hiển thị Địa chỉ Website"
        Me.radBCURL.UseVisualStyleBackColor = True
        '
        'radBCBackground
        '
        Me.radBCBackground.AutoSize = True
        Me.radBCBackground.Checked = True
        Me.radBCBackground.Location = New System.Drawing.Point(26, 195)
        Me.radBCBackground.Name = "radBCBackground"
        Me.radBCBackground.Size = New System.Drawing.Size(106, 17)
        Me.radBCBackground.TabIndex = 11
        Me.radBCBackground.TabStop = True
        Me.radBCBackground.Text = "Hiển thị Hình nền"
        Me.radBCBackground.UseVisualStyleBackColor = True
        '
        'picBC
        '
        Appearance122.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance122.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picBC.Appearance = Appearance122
        Me.picBC.BorderShadowColor = System.Drawing.Color.Empty
        Me.picBC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picBC.ContextMenuStrip = Me.ContextMenuStrip7
        Me.picBC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBC.Location = New System.Drawing.Point(56, 218)
        Me.picBC.Name = "picBC"
        Me.picBC.Size = New System.Drawing.Size(230, 190)
        Me.picBC.TabIndex = 9
        '
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select7, Me.T_Del7})
        Me.ContextMenuStrip7.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(134, 48)
        '
        'T_Select7
        '
        Me.T_Select7.ForeColor = System.Drawing.Color.Navy
        Me.T_Select7.Image = My.Resources.Resources.check
        Me.T_Select7.Name = "T_Select7"
        Me.T_Select7.Size = New System.Drawing.Size(133, 22)
        Me.T_Select7.Text = "Chọn hình"
        '
        'T_Del7
        '
        Me.T_Del7.ForeColor = System.Drawing.Color.Navy
        Me.T_Del7.Image = My.Resources.Resources.delete1
        Me.T_Del7.Name = "T_Del7"
        Me.T_Del7.Size = New System.Drawing.Size(133, 22)
        Me.T_Del7.Text = "Xóa"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Panel12)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(677, 442)
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.UltraGroupBox10)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel12.Size = New System.Drawing.Size(677, 442)
        Me.Panel12.TabIndex = 8
        '
        'UltraGroupBox10
        '
        Me.UltraGroupBox10.Controls.Add(Me.txtHTURL)
        Me.UltraGroupBox10.Controls.Add(Me.cboHTList)
        Me.UltraGroupBox10.Controls.Add(Me.radHTList)
        Me.UltraGroupBox10.Controls.Add(Me.radHTURL)
        Me.UltraGroupBox10.Controls.Add(Me.radHTBackground)
        Me.UltraGroupBox10.Controls.Add(Me.picHT)
        Me.UltraGroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox10.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox10.TabIndex = 5
        Me.UltraGroupBox10.Text = "Tùy chọn màn hình hệ thống mặc định"
        '
        'txtHTURL
        '
        Appearance123.ForeColor = System.Drawing.Color.Blue
        Me.txtHTURL.Appearance = Appearance123
        Me.txtHTURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHTURL.Location = New System.Drawing.Point(51, 57)
        Me.txtHTURL.Name = "txtHTURL"
        Me.txtHTURL.Size = New System.Drawing.Size(218, 22)
        Me.txtHTURL.TabIndex = 14
        Me.txtHTURL.Text = "Http://"
        '
        'cboHTList
        '
        Me.cboHTList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance124.BackColor = System.Drawing.SystemColors.Window
        Appearance124.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboHTList.DisplayLayout.Appearance = Appearance124
        Me.cboHTList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand10.ColHeadersVisible = False
        Me.cboHTList.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.cboHTList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboHTList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance125.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance125.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance125.BorderColor = System.Drawing.SystemColors.Window
        Me.cboHTList.DisplayLayout.GroupByBox.Appearance = Appearance125
        Appearance126.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboHTList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance126
        Me.cboHTList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance127.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance127.BackColor2 = System.Drawing.SystemColors.Control
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance127.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboHTList.DisplayLayout.GroupByBox.PromptAppearance = Appearance127
        Me.cboHTList.DisplayLayout.MaxColScrollRegions = 1
        Me.cboHTList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance128.BackColor = System.Drawing.SystemColors.Window
        Appearance128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboHTList.DisplayLayout.Override.ActiveCellAppearance = Appearance128
        Appearance129.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance129.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboHTList.DisplayLayout.Override.ActiveRowAppearance = Appearance129
        Me.cboHTList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboHTList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Me.cboHTList.DisplayLayout.Override.CardAreaAppearance = Appearance130
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Appearance131.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboHTList.DisplayLayout.Override.CellAppearance = Appearance131
        Me.cboHTList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboHTList.DisplayLayout.Override.CellPadding = 0
        Appearance132.BackColor = System.Drawing.SystemColors.Control
        Appearance132.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance132.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance132.BorderColor = System.Drawing.SystemColors.Window
        Me.cboHTList.DisplayLayout.Override.GroupByRowAppearance = Appearance132
        Appearance133.TextHAlignAsString = "Left"
        Me.cboHTList.DisplayLayout.Override.HeaderAppearance = Appearance133
        Me.cboHTList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboHTList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance134.BackColor = System.Drawing.SystemColors.Window
        Appearance134.BorderColor = System.Drawing.Color.Silver
        Me.cboHTList.DisplayLayout.Override.RowAppearance = Appearance134
        Me.cboHTList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance135.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboHTList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance135
        Me.cboHTList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboHTList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboHTList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboHTList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboHTList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboHTList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHTList.Location = New System.Drawing.Point(51, 136)
        Me.cboHTList.Name = "cboHTList"
        Me.cboHTList.Size = New System.Drawing.Size(218, 23)
        Me.cboHTList.TabIndex = 13
        '
        'radHTList
        '
        Me.radHTList.AutoSize = True
        Me.radHTList.Location = New System.Drawing.Point(21, 114)
        Me.radHTList.Name = "radHTList"
        Me.radHTList.Size = New System.Drawing.Size(114, 17)
        Me.radHTList.TabIndex = 12
        Me.radHTList.Text = "Hiển thị Danh sách"
        Me.radHTList.UseVisualStyleBackColor = True
        '
        'radHTURL
        '
        Me.radHTURL.AutoSize = True
        Me.radHTURL.Location = New System.Drawing.Point(21, 35)
        Me.radHTURL.Name = "radHTURL"
        Me.radHTURL.Size = New System.Drawing.Size(138, 17)
        Me.radHTURL.TabIndex = 10
        Me.radHTURL.Text = "Hiển thị Địa chỉ Website"
        Me.radHTURL.UseVisualStyleBackColor = True
        '
        'radHTBackground
        '
        Me.radHTBackground.AutoSize = True
        Me.radHTBackground.Checked = True
        Me.radHTBackground.Location = New System.Drawing.Point(21, 198)
        Me.radHTBackground.Name = "radHTBackground"
        Me.radHTBackground.Size = New System.Drawing.Size(106, 17)
        Me.radHTBackground.TabIndex = 11
        Me.radHTBackground.TabStop = True
        Me.radHTBackground.Text = "Hiển thị Hình nền"
        Me.radHTBackground.UseVisualStyleBackColor = True
        '
        'picHT
        '
        Appearance136.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance136.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picHT.Appearance = Appearance136
        Me.picHT.BorderShadowColor = System.Drawing.Color.Empty
        Me.picHT.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picHT.ContextMenuStrip = Me.ContextMenuStrip8
        Me.picHT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHT.Location = New System.Drawing.Point(51, 221)
        Me.picHT.Name = "picHT"
        Me.picHT.Size = New System.Drawing.Size(230, 190)
        Me.picHT.TabIndex = 9
        '
        'ContextMenuStrip8
        '
        Me.ContextMenuStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Select8, Me.T_Del8})
        Me.ContextMenuStrip8.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip8.Size = New System.Drawing.Size(134, 48)
        '
        'T_Select8
        '
        Me.T_Select8.ForeColor = System.Drawing.Color.Navy
        Me.T_Select8.Image = My.Resources.Resources.check
        Me.T_Select8.Name = "T_Select8"
        Me.T_Select8.Size = New System.Drawing.Size(133, 22)
        Me.T_Select8.Text = "Chọn hình"
        '
        'T_Del8
        '
        Me.T_Del8.ForeColor = System.Drawing.Color.Navy
        Me.T_Del8.Image = My.Resources.Resources.delete1
        Me.T_Del8.Name = "T_Del8"
        Me.T_Del8.Size = New System.Drawing.Size(133, 22)
        Me.T_Del8.Text = "Xóa"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnExit)
        Me.Panel3.Controls.Add(Me.btnNotOK)
        Me.Panel3.Controls.Add(Me.btnOK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 511)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(681, 45)
        Me.Panel3.TabIndex = 3
        '
        'btnExit
        '
        Appearance137.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance137.BackColor2 = System.Drawing.Color.White
        Appearance137.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance137.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance137.FontData.BoldAsString = "True"
        Appearance137.ForeColor = System.Drawing.Color.Black
        Appearance137.Image = My.Resources.Resources.cancl_32
        Me.btnExit.Appearance = Appearance137
        Me.btnExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaToolbarButton
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance138.BackColor = System.Drawing.Color.Yellow
        Appearance138.BackColor2 = System.Drawing.Color.White
        Appearance138.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Me.btnExit.HotTrackAppearance = Appearance138
        Me.btnExit.Location = New System.Drawing.Point(578, 10)
        Me.btnExit.Name = "btnExit"
        Appearance139.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance139.BackColor2 = System.Drawing.Color.White
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnExit.PressedAppearance = Appearance139
        Me.btnExit.Size = New System.Drawing.Size(99, 25)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Thoát (ESC)"
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnNotOK
        '
        Appearance140.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance140.BackColor2 = System.Drawing.Color.White
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance140.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance140.FontData.BoldAsString = "True"
        Appearance140.ForeColor = System.Drawing.Color.Black
        Appearance140.Image = My.Resources.Resources.del_32
        Me.btnNotOK.Appearance = Appearance140
        Me.btnNotOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaToolbarButton
        Me.btnNotOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance141.BackColor = System.Drawing.Color.Yellow
        Appearance141.BackColor2 = System.Drawing.Color.White
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Me.btnNotOK.HotTrackAppearance = Appearance141
        Me.btnNotOK.Location = New System.Drawing.Point(505, 10)
        Me.btnNotOK.Name = "btnNotOK"
        Appearance142.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance142.BackColor2 = System.Drawing.Color.White
        Appearance142.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnNotOK.PressedAppearance = Appearance142
        Me.btnNotOK.Size = New System.Drawing.Size(67, 25)
        Me.btnNotOK.TabIndex = 5
        Me.btnNotOK.Text = "Hủy"
        Me.btnNotOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNotOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOK
        '
        Appearance143.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance143.BackColor2 = System.Drawing.Color.White
        Appearance143.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance143.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance143.FontData.BoldAsString = "True"
        Appearance143.ForeColor = System.Drawing.Color.Black
        Appearance143.Image = My.Resources.Resources.Luu
        Me.btnOK.Appearance = Appearance143
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaToolbarButton
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance144.BackColor = System.Drawing.Color.Yellow
        Appearance144.BackColor2 = System.Drawing.Color.White
        Appearance144.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Me.btnOK.HotTrackAppearance = Appearance144
        Me.btnOK.Location = New System.Drawing.Point(420, 10)
        Me.btnOK.Name = "btnOK"
        Appearance145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance145.BackColor2 = System.Drawing.Color.White
        Appearance145.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.btnOK.PressedAppearance = Appearance145
        Me.btnOK.Size = New System.Drawing.Size(79, 25)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "Lưu(F2)"
        Me.btnOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.UltraLabel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(681, 46)
        Me.Panel4.TabIndex = 4
        '
        'UltraLabel1
        '
        Appearance146.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance146.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance146.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance146.FontData.BoldAsString = "True"
        Appearance146.FontData.SizeInPoints = 14.0!
        Appearance146.ForeColor = System.Drawing.Color.Black
        Appearance146.Image = My.Resources.Resources.information
        Appearance146.TextHAlignAsString = "Left"
        Appearance146.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance146
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(681, 46)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Tùy chỉnh màn hình làm việc"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 46)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(681, 465)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.UltraTabControl1.TabIndex = 8
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Trang nhà"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Danh mục"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Kho hàng"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Mua hàng"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Bán hàng"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Nhân viên"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Tiền tệ"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Báo cáo"
        UltraTab9.TabPage = Me.UltraTabPageControl9
        UltraTab9.Text = "Hệ thống"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(677, 442)
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Controls.Add(Me.UltraTextEditor5)
        Me.UltraGroupBox6.Controls.Add(Me.UltraCombo5)
        Me.UltraGroupBox6.Controls.Add(Me.RadioButton14)
        Me.UltraGroupBox6.Controls.Add(Me.RadioButton15)
        Me.UltraGroupBox6.Controls.Add(Me.RadioButton16)
        Me.UltraGroupBox6.Controls.Add(Me.UltraPictureBox5)
        Me.UltraGroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox6.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(657, 422)
        Me.UltraGroupBox6.TabIndex = 5
        Me.UltraGroupBox6.Text = "Tùy chọn chế độ màn hình mặc định"
        '
        'UltraTextEditor5
        '
        Me.UltraTextEditor5.Location = New System.Drawing.Point(49, 140)
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(218, 21)
        Me.UltraTextEditor5.TabIndex = 8
        Me.UltraTextEditor5.Text = "Http://"
        '
        'UltraCombo5
        '
        Appearance147.BackColor = System.Drawing.Color.Transparent
        Me.UltraCombo5.Appearance = Appearance147
        Me.UltraCombo5.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance148.BackColor = System.Drawing.SystemColors.Window
        Appearance148.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraCombo5.DisplayLayout.Appearance = Appearance148
        Me.UltraCombo5.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand11.ColHeadersVisible = False
        Me.UltraCombo5.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.UltraCombo5.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraCombo5.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance149.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance149.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance149.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance149.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraCombo5.DisplayLayout.GroupByBox.Appearance = Appearance149
        Appearance150.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraCombo5.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance150
        Me.UltraCombo5.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance151.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance151.BackColor2 = System.Drawing.SystemColors.Control
        Appearance151.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance151.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraCombo5.DisplayLayout.GroupByBox.PromptAppearance = Appearance151
        Me.UltraCombo5.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraCombo5.DisplayLayout.MaxRowScrollRegions = 1
        Appearance152.BackColor = System.Drawing.SystemColors.Window
        Appearance152.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraCombo5.DisplayLayout.Override.ActiveCellAppearance = Appearance152
        Appearance153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance153.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance153.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance153.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraCombo5.DisplayLayout.Override.ActiveRowAppearance = Appearance153
        Me.UltraCombo5.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraCombo5.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance154.BackColor = System.Drawing.SystemColors.Window
        Me.UltraCombo5.DisplayLayout.Override.CardAreaAppearance = Appearance154
        Appearance155.BorderColor = System.Drawing.Color.Silver
        Appearance155.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraCombo5.DisplayLayout.Override.CellAppearance = Appearance155
        Me.UltraCombo5.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraCombo5.DisplayLayout.Override.CellPadding = 0
        Appearance156.BackColor = System.Drawing.SystemColors.Control
        Appearance156.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance156.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance156.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance156.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraCombo5.DisplayLayout.Override.GroupByRowAppearance = Appearance156
        Appearance157.TextHAlignAsString = "Left"
        Me.UltraCombo5.DisplayLayout.Override.HeaderAppearance = Appearance157
        Me.UltraCombo5.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraCombo5.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance158.BackColor = System.Drawing.SystemColors.Window
        Appearance158.BorderColor = System.Drawing.Color.Silver
        Me.UltraCombo5.DisplayLayout.Override.RowAppearance = Appearance158
        Me.UltraCombo5.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance159.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraCombo5.DisplayLayout.Override.TemplateAddRowAppearance = Appearance159
        Me.UltraCombo5.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraCombo5.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraCombo5.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraCombo5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.UltraCombo5.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.UltraCombo5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraCombo5.Location = New System.Drawing.Point(49, 58)
        Me.UltraCombo5.Name = "UltraCombo5"
        Me.UltraCombo5.ReadOnly = True
        Me.UltraCombo5.Size = New System.Drawing.Size(218, 23)
        Me.UltraCombo5.TabIndex = 7
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(19, 36)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(116, 17)
        Me.RadioButton14.TabIndex = 5
        Me.RadioButton14.Text = "Hiển thị Danh sách"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Checked = True
        Me.RadioButton15.Location = New System.Drawing.Point(19, 118)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(107, 17)
        Me.RadioButton15.TabIndex = 5
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "Hiển thị Hình nền"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Checked = True
        Me.RadioButton16.Location = New System.Drawing.Point(19, 196)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(107, 17)
        Me.RadioButton16.TabIndex = 5
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "Hiển thị Hình nền"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'UltraPictureBox5
        '
        Appearance160.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance160.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraPictureBox5.Appearance = Appearance160
        Me.UltraPictureBox5.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraPictureBox5.ContextMenuStrip = Me.ctMenu
        Me.UltraPictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UltraPictureBox5.Location = New System.Drawing.Point(37, 218)
        Me.UltraPictureBox5.Name = "UltraPictureBox5"
        Me.UltraPictureBox5.Size = New System.Drawing.Size(230, 190)
        Me.UltraPictureBox5.TabIndex = 3
        '
        'frmMyDeskConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(681, 556)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmMyDeskConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtDMURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDMList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtKHURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKHList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtMHURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMHList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.txtBHURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBHList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.txtNVURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNVList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        Me.UltraGroupBox8.PerformLayout()
        CType(Me.txtTTURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTTList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        Me.UltraGroupBox9.PerformLayout()
        CType(Me.txtBCURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBCList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip7.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox10.ResumeLayout(False)
        Me.UltraGroupBox10.PerformLayout()
        CType(Me.txtHTURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHTList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCombo5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
