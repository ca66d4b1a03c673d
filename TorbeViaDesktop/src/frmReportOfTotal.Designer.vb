Imports Infragistics.Win.UltraWinGrid
Partial Class frmReportOfTotal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance205 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance211 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chAll = New System.Windows.Forms.CheckBox
        Me.cmbUnitExt = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbUnit = New System.Windows.Forms.ComboBox
        Me.LabelUnit = New System.Windows.Forms.Label
        Me.cmbProduct = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CmbObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Groupboxdk = New Infragistics.Win.Misc.UltraGroupBox
        Me.PanObject = New System.Windows.Forms.Panel
        Me.btnMultiObject = New Infragistics.Win.Misc.UltraButton
        Me.LinkObject = New System.Windows.Forms.LinkLabel
        Me.LinkNhomKH = New System.Windows.Forms.LinkLabel
        Me.cboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnFinNhomKH = New Infragistics.Win.Misc.UltraButton
        Me.btnFinCustomer = New Infragistics.Win.Misc.UltraButton
        Me.ChFifo = New System.Windows.Forms.CheckBox
        Me.lbCN = New System.Windows.Forms.Label
        Me.lbStore = New System.Windows.Forms.Label
        Me.cboCN = New System.Windows.Forms.ComboBox
        Me.cboStore = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lbNganh = New System.Windows.Forms.Label
        Me.cboNganh = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.PanProduct = New System.Windows.Forms.Panel
        Me.cbobranch = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.bntSelectOptPro = New Infragistics.Win.Misc.UltraButton
        Me.btnFinGroup1 = New Infragistics.Win.Misc.UltraButton
        Me.btnFinGroupPro = New Infragistics.Win.Misc.UltraButton
        Me.LinkGroupProduct = New System.Windows.Forms.LinkLabel
        Me.btnFinProduct = New Infragistics.Win.Misc.UltraButton
        Me.LinkProduct = New System.Windows.Forms.LinkLabel
        Me.CboTypeReport = New System.Windows.Forms.ComboBox
        Me.btnFinNhanVien = New Infragistics.Win.Misc.UltraButton
        Me.chkHideInReport = New System.Windows.Forms.CheckBox
        Me.LinkNhanVien = New System.Windows.Forms.LinkLabel
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.lblOpenfile = New System.Windows.Forms.LinkLabel
        Me.lblPicvidu = New System.Windows.Forms.LinkLabel
        Me.chReturn = New System.Windows.Forms.CheckBox
        Me.chOther = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lstFunc = New System.Windows.Forms.ListBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.cmbUnitExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupboxdk.SuspendLayout()
        Me.PanObject.SuspendLayout()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNganh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanProduct.SuspendLayout()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chAll
        '
        Me.chAll.AutoSize = True
        Me.chAll.Location = New System.Drawing.Point(368, 60)
        Me.chAll.Name = "chAll"
        Me.chAll.Size = New System.Drawing.Size(56, 17)
        Me.chAll.TabIndex = 6
        Me.chAll.Text = "Tất cả"
        Me.chAll.UseVisualStyleBackColor = True
        '
        'cmbUnitExt
        '
        Me.cmbUnitExt.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbUnitExt.DisplayLayout.Appearance = Appearance40
        Me.cmbUnitExt.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cmbUnitExt.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbUnitExt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbUnitExt.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.GroupByBox.Appearance = Appearance41
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbUnitExt.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance42
        Me.cmbUnitExt.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.BackColor2 = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbUnitExt.DisplayLayout.GroupByBox.PromptAppearance = Appearance43
        Me.cmbUnitExt.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbUnitExt.DisplayLayout.MaxRowScrollRegions = 1
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbUnitExt.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.SystemColors.Highlight
        Appearance45.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbUnitExt.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.cmbUnitExt.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbUnitExt.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.Override.CardAreaAppearance = Appearance46
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbUnitExt.DisplayLayout.Override.CellAppearance = Appearance47
        Me.cmbUnitExt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbUnitExt.DisplayLayout.Override.CellPadding = 0
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbUnitExt.DisplayLayout.Override.GroupByRowAppearance = Appearance48
        Appearance49.TextHAlignAsString = "Left"
        Me.cmbUnitExt.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.cmbUnitExt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbUnitExt.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.cmbUnitExt.DisplayLayout.Override.RowAppearance = Appearance50
        Me.cmbUnitExt.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbUnitExt.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.cmbUnitExt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbUnitExt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbUnitExt.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbUnitExt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbUnitExt.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbUnitExt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnitExt.Location = New System.Drawing.Point(74, 82)
        Me.cmbUnitExt.Name = "cmbUnitExt"
        Me.cmbUnitExt.Size = New System.Drawing.Size(223, 23)
        Me.cmbUnitExt.TabIndex = 6
        '
        'cmbUnit
        '
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Items.AddRange(New Object() {"Xuất", "Nhập", "Tồn", "Chính"})
        Me.cmbUnit.Location = New System.Drawing.Point(75, 83)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(222, 21)
        Me.cmbUnit.TabIndex = 8
        Me.cmbUnit.Visible = False
        '
        'LabelUnit
        '
        Me.LabelUnit.AutoSize = True
        Me.LabelUnit.Location = New System.Drawing.Point(2, 88)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(27, 13)
        Me.LabelUnit.TabIndex = 7
        Me.LabelUnit.Text = "ĐVT"
        '
        'cmbProduct
        '
        Me.cmbProduct.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProduct.DisplayLayout.Appearance = Appearance52
        Me.cmbProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cmbProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cmbProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProduct.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.GroupByBox.Appearance = Appearance53
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.cmbProduct.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance55.BackColor2 = System.Drawing.SystemColors.Control
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProduct.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
        Me.cmbProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.SystemColors.Highlight
        Appearance57.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance57
        Me.cmbProduct.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProduct.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.CardAreaAppearance = Appearance58
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProduct.DisplayLayout.Override.CellAppearance = Appearance59
        Me.cmbProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbProduct.DisplayLayout.Override.CellPadding = 0
        Appearance60.BackColor = System.Drawing.SystemColors.Control
        Appearance60.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance60.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProduct.DisplayLayout.Override.GroupByRowAppearance = Appearance60
        Appearance61.TextHAlignAsString = "Left"
        Me.cmbProduct.DisplayLayout.Override.HeaderAppearance = Appearance61
        Me.cmbProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbProduct.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Me.cmbProduct.DisplayLayout.Override.RowAppearance = Appearance62
        Me.cmbProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProduct.DisplayLayout.Override.TemplateAddRowAppearance = Appearance63
        Me.cmbProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProduct.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.Location = New System.Drawing.Point(74, 56)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Size = New System.Drawing.Size(256, 23)
        Me.cmbProduct.TabIndex = 4
        '
        'cmbGroup
        '
        Me.cmbGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbGroup.DisplayLayout.Appearance = Appearance64
        Me.cmbGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.cmbGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cmbGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance65.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance65.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance65.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.GroupByBox.Appearance = Appearance65
        Appearance66.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance66
        Me.cmbGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance67.BackColor2 = System.Drawing.SystemColors.Control
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance67
        Me.cmbGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance68
        Appearance69.BackColor = System.Drawing.SystemColors.Highlight
        Appearance69.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance69
        Me.cmbGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.CardAreaAppearance = Appearance70
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Appearance71.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbGroup.DisplayLayout.Override.CellAppearance = Appearance71
        Me.cmbGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbGroup.DisplayLayout.Override.CellPadding = 0
        Appearance72.BackColor = System.Drawing.SystemColors.Control
        Appearance72.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance72.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance72.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance72
        Appearance73.TextHAlignAsString = "Left"
        Me.cmbGroup.DisplayLayout.Override.HeaderAppearance = Appearance73
        Me.cmbGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Me.cmbGroup.DisplayLayout.Override.RowAppearance = Appearance74
        Me.cmbGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance75.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance75
        Me.cmbGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGroup.Location = New System.Drawing.Point(74, 30)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(256, 23)
        Me.cmbGroup.TabIndex = 1
        '
        'CmbObject
        '
        Me.CmbObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Appearance76.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbObject.DisplayLayout.Appearance = Appearance76
        UltraGridBand5.ColHeadersVisible = False
        Me.CmbObject.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.CmbObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CmbObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.CmbObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.CmbObject.DisplayLayout.MaxColScrollRegions = 1
        Me.CmbObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbObject.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance85.BackColor = System.Drawing.SystemColors.Highlight
        Appearance85.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CmbObject.DisplayLayout.Override.ActiveRowAppearance = Appearance85
        Me.CmbObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CmbObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CmbObject.DisplayLayout.Override.CellAppearance = Appearance87
        Me.CmbObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CmbObject.DisplayLayout.Override.CellPadding = 0
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbObject.DisplayLayout.Override.GroupByRowAppearance = Appearance88
        Appearance89.TextHAlignAsString = "Left"
        Me.CmbObject.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.CmbObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CmbObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Me.CmbObject.DisplayLayout.Override.RowAppearance = Appearance90
        Me.CmbObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmbObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance6
        Me.CmbObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CmbObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CmbObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CmbObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CmbObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbObject.Location = New System.Drawing.Point(73, 29)
        Me.CmbObject.Name = "CmbObject"
        Me.CmbObject.Size = New System.Drawing.Size(222, 23)
        Me.CmbObject.TabIndex = 4
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(244, 37)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(94, 21)
        Me.dtTo.TabIndex = 4
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(82, 37)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(100, 21)
        Me.dtFrom.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(186, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Đến ngày"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Từ ngày"
        '
        'UltraLabel1
        '
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance91.FontData.BoldAsString = "True"
        Appearance91.FontData.SizeInPoints = 12.0!
        Appearance91.ForeColor = System.Drawing.Color.Black
        Appearance91.Image = Global.TorbeVia.Desktop.My.Resources.Resources.statistics4
        Appearance91.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance91
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(827, 24)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Báo cáo tổng hợp"
        '
        'UltraLabel2
        '
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance92.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance92.FontData.BoldAsString = "True"
        Appearance92.FontData.SizeInPoints = 8.0!
        Appearance92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance92.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance92
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 650)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(827, 36)
        Me.UltraLabel2.TabIndex = 1
        '
        'Groupboxdk
        '
        Me.Groupboxdk.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.Groupboxdk.Controls.Add(Me.PanObject)
        Me.Groupboxdk.Controls.Add(Me.ChFifo)
        Me.Groupboxdk.Controls.Add(Me.lbCN)
        Me.Groupboxdk.Controls.Add(Me.lbStore)
        Me.Groupboxdk.Controls.Add(Me.cboCN)
        Me.Groupboxdk.Controls.Add(Me.cboStore)
        Me.Groupboxdk.Controls.Add(Me.lbNganh)
        Me.Groupboxdk.Controls.Add(Me.cboNganh)
        Me.Groupboxdk.Controls.Add(Me.cboEmployee)
        Me.Groupboxdk.Controls.Add(Me.PanProduct)
        Me.Groupboxdk.Controls.Add(Me.CboTypeReport)
        Me.Groupboxdk.Controls.Add(Me.btnFinNhanVien)
        Me.Groupboxdk.Controls.Add(Me.chkHideInReport)
        Me.Groupboxdk.Controls.Add(Me.LinkNhanVien)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.bntRefresh)
        Me.Groupboxdk.Controls.Add(Me.lblOpenfile)
        Me.Groupboxdk.Controls.Add(Me.lblPicvidu)
        Me.Groupboxdk.Controls.Add(Me.chReturn)
        Me.Groupboxdk.Controls.Add(Me.chOther)
        Me.Groupboxdk.Controls.Add(Me.Label9)
        Me.Groupboxdk.Controls.Add(Me.dtTo)
        Me.Groupboxdk.Controls.Add(Me.Label1)
        Me.Groupboxdk.Controls.Add(Me.Label2)
        Me.Groupboxdk.Controls.Add(Me.dtFrom)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 423)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(827, 227)
        Me.Groupboxdk.TabIndex = 13
        '
        'PanObject
        '
        Me.PanObject.Controls.Add(Me.btnMultiObject)
        Me.PanObject.Controls.Add(Me.CmbObject)
        Me.PanObject.Controls.Add(Me.LinkObject)
        Me.PanObject.Controls.Add(Me.LinkNhomKH)
        Me.PanObject.Controls.Add(Me.cboObjectGroup)
        Me.PanObject.Controls.Add(Me.btnFinNhomKH)
        Me.PanObject.Controls.Add(Me.btnFinCustomer)
        Me.PanObject.Location = New System.Drawing.Point(8, 89)
        Me.PanObject.Name = "PanObject"
        Me.PanObject.Size = New System.Drawing.Size(372, 55)
        Me.PanObject.TabIndex = 8
        '
        'btnMultiObject
        '
        Appearance101.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance101.BackColor2 = System.Drawing.Color.White
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance101.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance101.FontData.BoldAsString = "True"
        Appearance101.ForeColor = System.Drawing.Color.Black
        Appearance101.TextHAlignAsString = "Center"
        Appearance101.TextVAlignAsString = "Middle"
        Me.btnMultiObject.Appearance = Appearance101
        Me.btnMultiObject.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnMultiObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance102.BackColor = System.Drawing.Color.Yellow
        Appearance102.BackColor2 = System.Drawing.Color.White
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.btnMultiObject.HotTrackAppearance = Appearance102
        Me.btnMultiObject.Location = New System.Drawing.Point(335, 29)
        Me.btnMultiObject.Name = "btnMultiObject"
        Appearance103.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance103.BackColor2 = System.Drawing.Color.White
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnMultiObject.PressedAppearance = Appearance103
        Me.btnMultiObject.Size = New System.Drawing.Size(28, 23)
        Me.btnMultiObject.TabIndex = 58
        Me.btnMultiObject.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnMultiObject, "Chọn từng đối tượng")
        Me.btnMultiObject.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMultiObject.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.Location = New System.Drawing.Point(4, 33)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(63, 13)
        Me.LinkObject.TabIndex = 3
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Khách hàng"
        '
        'LinkNhomKH
        '
        Me.LinkNhomKH.AutoSize = True
        Me.LinkNhomKH.Location = New System.Drawing.Point(4, 8)
        Me.LinkNhomKH.Name = "LinkNhomKH"
        Me.LinkNhomKH.Size = New System.Drawing.Size(51, 13)
        Me.LinkNhomKH.TabIndex = 0
        Me.LinkNhomKH.TabStop = True
        Me.LinkNhomKH.Text = "Nhóm ĐT"
        '
        'cboObjectGroup
        '
        Me.cboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Appearance104.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjectGroup.DisplayLayout.Appearance = Appearance104
        Me.cboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand9.ColHeadersVisible = False
        Me.cboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance105.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance105.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance105
        Appearance106.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance106
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance107.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance107.BackColor2 = System.Drawing.SystemColors.Control
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance107
        Me.cboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance108
        Appearance109.BackColor = System.Drawing.SystemColors.Highlight
        Appearance109.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance109
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance110
        Appearance111.BorderColor = System.Drawing.Color.Silver
        Appearance111.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance111
        Me.cboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance112.BackColor = System.Drawing.SystemColors.Control
        Appearance112.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance112.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance112.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance112
        Appearance113.TextHAlignAsString = "Left"
        Me.cboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance113
        Me.cboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.BorderColor = System.Drawing.Color.Silver
        Me.cboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance114
        Me.cboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance115.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance115
        Me.cboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjectGroup.Location = New System.Drawing.Point(73, 3)
        Me.cboObjectGroup.Name = "cboObjectGroup"
        Me.cboObjectGroup.Size = New System.Drawing.Size(256, 23)
        Me.cboObjectGroup.TabIndex = 1
        '
        'btnFinNhomKH
        '
        Appearance99.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance99.BackColor2 = System.Drawing.Color.White
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance99.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance99.FontData.BoldAsString = "True"
        Appearance99.ForeColor = System.Drawing.Color.Black
        Appearance99.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.btnFinNhomKH.Appearance = Appearance99
        Me.btnFinNhomKH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnFinNhomKH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance100.BackColor = System.Drawing.Color.Yellow
        Appearance100.BackColor2 = System.Drawing.Color.White
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.btnFinNhomKH.HotTrackAppearance = Appearance100
        Me.btnFinNhomKH.Location = New System.Drawing.Point(335, 2)
        Me.btnFinNhomKH.Name = "btnFinNhomKH"
        Appearance139.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance139.BackColor2 = System.Drawing.Color.White
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinNhomKH.PressedAppearance = Appearance139
        Me.btnFinNhomKH.Size = New System.Drawing.Size(28, 23)
        Me.btnFinNhomKH.TabIndex = 2
        Me.btnFinNhomKH.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinNhomKH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFinCustomer
        '
        Appearance138.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance138.BackColor2 = System.Drawing.Color.White
        Appearance138.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance138.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance138.FontData.BoldAsString = "True"
        Appearance138.ForeColor = System.Drawing.Color.Black
        Appearance138.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.btnFinCustomer.Appearance = Appearance138
        Me.btnFinCustomer.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnFinCustomer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance140.BackColor = System.Drawing.Color.Yellow
        Appearance140.BackColor2 = System.Drawing.Color.White
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.btnFinCustomer.HotTrackAppearance = Appearance140
        Me.btnFinCustomer.Location = New System.Drawing.Point(301, 29)
        Me.btnFinCustomer.Name = "btnFinCustomer"
        Appearance141.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance141.BackColor2 = System.Drawing.Color.White
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinCustomer.PressedAppearance = Appearance141
        Me.btnFinCustomer.Size = New System.Drawing.Size(28, 23)
        Me.btnFinCustomer.TabIndex = 5
        Me.btnFinCustomer.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinCustomer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChFifo
        '
        Me.ChFifo.AutoSize = True
        Me.ChFifo.Location = New System.Drawing.Point(185, 200)
        Me.ChFifo.Name = "ChFifo"
        Me.ChFifo.Size = New System.Drawing.Size(121, 17)
        Me.ChFifo.TabIndex = 15
        Me.ChFifo.Text = "Tính Fifo/ Bình quân"
        Me.ChFifo.UseVisualStyleBackColor = True
        '
        'lbCN
        '
        Me.lbCN.AutoSize = True
        Me.lbCN.Location = New System.Drawing.Point(11, 175)
        Me.lbCN.Name = "lbCN"
        Me.lbCN.Size = New System.Drawing.Size(55, 13)
        Me.lbCN.TabIndex = 71
        Me.lbCN.Text = "Chi nhánh"
        Me.lbCN.Visible = False
        '
        'lbStore
        '
        Me.lbStore.AutoSize = True
        Me.lbStore.Location = New System.Drawing.Point(14, 91)
        Me.lbStore.Name = "lbStore"
        Me.lbStore.Size = New System.Drawing.Size(25, 13)
        Me.lbStore.TabIndex = 19
        Me.lbStore.Text = "Kho"
        '
        'cboCN
        '
        Me.cboCN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCN.FormattingEnabled = True
        Me.cboCN.Location = New System.Drawing.Point(82, 170)
        Me.cboCN.Name = "cboCN"
        Me.cboCN.Size = New System.Drawing.Size(254, 21)
        Me.cboCN.TabIndex = 70
        Me.cboCN.Visible = False
        '
        'cboStore
        '
        Me.cboStore.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance142.BackColor = System.Drawing.SystemColors.Window
        Appearance142.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStore.DisplayLayout.Appearance = Appearance142
        Me.cboStore.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand11.ColHeadersVisible = False
        Me.cboStore.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.cboStore.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStore.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance143.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance143.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance143.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance143.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.GroupByBox.Appearance = Appearance143
        Appearance144.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance144
        Me.cboStore.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance145.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance145.BackColor2 = System.Drawing.SystemColors.Control
        Appearance145.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance145.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStore.DisplayLayout.GroupByBox.PromptAppearance = Appearance145
        Me.cboStore.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance146.BackColor = System.Drawing.SystemColors.Window
        Appearance146.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStore.DisplayLayout.Override.ActiveCellAppearance = Appearance146
        Appearance147.BackColor = System.Drawing.SystemColors.Highlight
        Appearance147.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStore.DisplayLayout.Override.ActiveRowAppearance = Appearance147
        Me.cboStore.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStore.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance148.BackColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.CardAreaAppearance = Appearance148
        Appearance149.BorderColor = System.Drawing.Color.Silver
        Appearance149.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStore.DisplayLayout.Override.CellAppearance = Appearance149
        Me.cboStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStore.DisplayLayout.Override.CellPadding = 0
        Appearance150.BackColor = System.Drawing.SystemColors.Control
        Appearance150.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance150.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance150.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance150.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStore.DisplayLayout.Override.GroupByRowAppearance = Appearance150
        Appearance151.TextHAlignAsString = "Left"
        Me.cboStore.DisplayLayout.Override.HeaderAppearance = Appearance151
        Me.cboStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStore.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance152.BackColor = System.Drawing.SystemColors.Window
        Appearance152.BorderColor = System.Drawing.Color.Silver
        Me.cboStore.DisplayLayout.Override.RowAppearance = Appearance152
        Me.cboStore.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance153.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStore.DisplayLayout.Override.TemplateAddRowAppearance = Appearance153
        Me.cboStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStore.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboStore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStore.Location = New System.Drawing.Point(82, 91)
        Me.cboStore.Name = "cboStore"
        Me.cboStore.Size = New System.Drawing.Size(256, 23)
        Me.cboStore.TabIndex = 18
        Me.cboStore.Visible = False
        '
        'lbNganh
        '
        Me.lbNganh.AutoSize = True
        Me.lbNganh.Location = New System.Drawing.Point(14, 67)
        Me.lbNganh.Name = "lbNganh"
        Me.lbNganh.Size = New System.Drawing.Size(38, 13)
        Me.lbNganh.TabIndex = 17
        Me.lbNganh.Text = "Ngành"
        '
        'cboNganh
        '
        Me.cboNganh.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance136.BackColor = System.Drawing.SystemColors.Window
        Appearance136.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboNganh.DisplayLayout.Appearance = Appearance136
        Me.cboNganh.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboNganh.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboNganh.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNganh.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance137.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance137.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance137.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance137.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNganh.DisplayLayout.GroupByBox.Appearance = Appearance137
        Appearance164.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNganh.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance164
        Me.cboNganh.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance165.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance165.BackColor2 = System.Drawing.SystemColors.Control
        Appearance165.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance165.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboNganh.DisplayLayout.GroupByBox.PromptAppearance = Appearance165
        Me.cboNganh.DisplayLayout.MaxColScrollRegions = 1
        Me.cboNganh.DisplayLayout.MaxRowScrollRegions = 1
        Appearance166.BackColor = System.Drawing.SystemColors.Window
        Appearance166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboNganh.DisplayLayout.Override.ActiveCellAppearance = Appearance166
        Appearance167.BackColor = System.Drawing.SystemColors.Highlight
        Appearance167.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboNganh.DisplayLayout.Override.ActiveRowAppearance = Appearance167
        Me.cboNganh.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboNganh.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance168.BackColor = System.Drawing.SystemColors.Window
        Me.cboNganh.DisplayLayout.Override.CardAreaAppearance = Appearance168
        Appearance190.BorderColor = System.Drawing.Color.Silver
        Appearance190.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboNganh.DisplayLayout.Override.CellAppearance = Appearance190
        Me.cboNganh.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboNganh.DisplayLayout.Override.CellPadding = 0
        Appearance191.BackColor = System.Drawing.SystemColors.Control
        Appearance191.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance191.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance191.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance191.BorderColor = System.Drawing.SystemColors.Window
        Me.cboNganh.DisplayLayout.Override.GroupByRowAppearance = Appearance191
        Appearance192.TextHAlignAsString = "Left"
        Me.cboNganh.DisplayLayout.Override.HeaderAppearance = Appearance192
        Me.cboNganh.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboNganh.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance193.BackColor = System.Drawing.SystemColors.Window
        Appearance193.BorderColor = System.Drawing.Color.Silver
        Me.cboNganh.DisplayLayout.Override.RowAppearance = Appearance193
        Me.cboNganh.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance194.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboNganh.DisplayLayout.Override.TemplateAddRowAppearance = Appearance194
        Me.cboNganh.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboNganh.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboNganh.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboNganh.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboNganh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNganh.Location = New System.Drawing.Point(82, 62)
        Me.cboNganh.Name = "cboNganh"
        Me.cboNganh.Size = New System.Drawing.Size(256, 23)
        Me.cboNganh.TabIndex = 16
        Me.cboNganh.Visible = False
        '
        'cboEmployee
        '
        Me.cboEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance195.BackColor = System.Drawing.SystemColors.Window
        Appearance195.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmployee.DisplayLayout.Appearance = Appearance195
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand12.ColHeadersVisible = False
        Me.cboEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.cboEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance196.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance196.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance196.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance196.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.GroupByBox.Appearance = Appearance196
        Appearance197.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance197
        Me.cboEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance198.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance198.BackColor2 = System.Drawing.SystemColors.Control
        Appearance198.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance198.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance198
        Me.cboEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance199.BackColor = System.Drawing.SystemColors.Window
        Appearance199.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance199
        Appearance200.BackColor = System.Drawing.SystemColors.Highlight
        Appearance200.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance200
        Me.cboEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance201.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance201
        Appearance202.BorderColor = System.Drawing.Color.Silver
        Appearance202.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmployee.DisplayLayout.Override.CellAppearance = Appearance202
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance203.BackColor = System.Drawing.SystemColors.Control
        Appearance203.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance203.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance203.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance203.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance203
        Appearance204.TextHAlignAsString = "Left"
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance204
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance205.BackColor = System.Drawing.SystemColors.Window
        Appearance205.BorderColor = System.Drawing.Color.Silver
        Me.cboEmployee.DisplayLayout.Override.RowAppearance = Appearance205
        Me.cboEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance206.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance206
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(82, 62)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(256, 23)
        Me.cboEmployee.TabIndex = 7
        '
        'PanProduct
        '
        Me.PanProduct.Controls.Add(Me.cbobranch)
        Me.PanProduct.Controls.Add(Me.Label3)
        Me.PanProduct.Controls.Add(Me.bntSelectOptPro)
        Me.PanProduct.Controls.Add(Me.cmbProduct)
        Me.PanProduct.Controls.Add(Me.cmbGroup)
        Me.PanProduct.Controls.Add(Me.chAll)
        Me.PanProduct.Controls.Add(Me.btnFinGroup1)
        Me.PanProduct.Controls.Add(Me.LabelUnit)
        Me.PanProduct.Controls.Add(Me.btnFinGroupPro)
        Me.PanProduct.Controls.Add(Me.cmbUnit)
        Me.PanProduct.Controls.Add(Me.LinkGroupProduct)
        Me.PanProduct.Controls.Add(Me.cmbUnitExt)
        Me.PanProduct.Controls.Add(Me.btnFinProduct)
        Me.PanProduct.Controls.Add(Me.LinkProduct)
        Me.PanProduct.Location = New System.Drawing.Point(386, 58)
        Me.PanProduct.Name = "PanProduct"
        Me.PanProduct.Size = New System.Drawing.Size(433, 109)
        Me.PanProduct.TabIndex = 9
        '
        'cbobranch
        '
        Me.cbobranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance157.BackColor = System.Drawing.SystemColors.Window
        Appearance157.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbobranch.DisplayLayout.Appearance = Appearance157
        Me.cbobranch.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand13.ColHeadersVisible = False
        Me.cbobranch.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Me.cbobranch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbobranch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance207.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance207.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance207.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance207.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.GroupByBox.Appearance = Appearance207
        Appearance208.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance208
        Me.cbobranch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance159.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance159.BackColor2 = System.Drawing.SystemColors.Control
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance159.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbobranch.DisplayLayout.GroupByBox.PromptAppearance = Appearance159
        Me.cbobranch.DisplayLayout.MaxColScrollRegions = 1
        Me.cbobranch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance160.BackColor = System.Drawing.SystemColors.Window
        Appearance160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbobranch.DisplayLayout.Override.ActiveCellAppearance = Appearance160
        Appearance161.BackColor = System.Drawing.SystemColors.Highlight
        Appearance161.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbobranch.DisplayLayout.Override.ActiveRowAppearance = Appearance161
        Me.cbobranch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbobranch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.CardAreaAppearance = Appearance162
        Appearance163.BorderColor = System.Drawing.Color.Silver
        Appearance163.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbobranch.DisplayLayout.Override.CellAppearance = Appearance163
        Me.cbobranch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbobranch.DisplayLayout.Override.CellPadding = 0
        Appearance209.BackColor = System.Drawing.SystemColors.Control
        Appearance209.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance209.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance209.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance209.BorderColor = System.Drawing.SystemColors.Window
        Me.cbobranch.DisplayLayout.Override.GroupByRowAppearance = Appearance209
        Appearance210.TextHAlignAsString = "Left"
        Me.cbobranch.DisplayLayout.Override.HeaderAppearance = Appearance210
        Me.cbobranch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbobranch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance211.BackColor = System.Drawing.SystemColors.Window
        Appearance211.BorderColor = System.Drawing.Color.Silver
        Me.cbobranch.DisplayLayout.Override.RowAppearance = Appearance211
        Me.cbobranch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance212.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbobranch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance212
        Me.cbobranch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbobranch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbobranch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbobranch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbobranch.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbobranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobranch.Location = New System.Drawing.Point(74, 4)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(256, 23)
        Me.cbobranch.TabIndex = 62
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Ngành"
        '
        'bntSelectOptPro
        '
        Appearance116.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance116.BackColor2 = System.Drawing.Color.White
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance116.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance116.FontData.BoldAsString = "True"
        Appearance116.ForeColor = System.Drawing.Color.Black
        Appearance116.TextHAlignAsString = "Center"
        Appearance116.TextVAlignAsString = "Middle"
        Me.bntSelectOptPro.Appearance = Appearance116
        Me.bntSelectOptPro.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.bntSelectOptPro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance117.BackColor = System.Drawing.Color.Yellow
        Appearance117.BackColor2 = System.Drawing.Color.White
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.bntSelectOptPro.HotTrackAppearance = Appearance117
        Me.bntSelectOptPro.Location = New System.Drawing.Point(336, 82)
        Me.bntSelectOptPro.Name = "bntSelectOptPro"
        Appearance118.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance118.BackColor2 = System.Drawing.Color.White
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntSelectOptPro.PressedAppearance = Appearance118
        Me.bntSelectOptPro.Size = New System.Drawing.Size(28, 23)
        Me.bntSelectOptPro.TabIndex = 60
        Me.bntSelectOptPro.Text = "..."
        Me.ToolTip1.SetToolTip(Me.bntSelectOptPro, "Chọn từng mặt hàng")
        Me.bntSelectOptPro.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSelectOptPro.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFinGroup1
        '
        Appearance119.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance119.BackColor2 = System.Drawing.Color.White
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance119.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance119.FontData.BoldAsString = "True"
        Appearance119.ForeColor = System.Drawing.Color.Black
        Appearance119.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.btnFinGroup1.Appearance = Appearance119
        Me.btnFinGroup1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnFinGroup1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance120.BackColor = System.Drawing.Color.Yellow
        Appearance120.BackColor2 = System.Drawing.Color.White
        Appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.btnFinGroup1.HotTrackAppearance = Appearance120
        Me.btnFinGroup1.Location = New System.Drawing.Point(303, 82)
        Me.btnFinGroup1.Name = "btnFinGroup1"
        Appearance121.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance121.BackColor2 = System.Drawing.Color.White
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinGroup1.PressedAppearance = Appearance121
        Me.btnFinGroup1.Size = New System.Drawing.Size(28, 23)
        Me.btnFinGroup1.TabIndex = 9
        Me.btnFinGroup1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinGroup1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnFinGroupPro
        '
        Appearance122.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance122.BackColor2 = System.Drawing.Color.White
        Appearance122.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance122.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance122.FontData.BoldAsString = "True"
        Appearance122.ForeColor = System.Drawing.Color.Black
        Appearance122.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.btnFinGroupPro.Appearance = Appearance122
        Me.btnFinGroupPro.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnFinGroupPro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance123.BackColor = System.Drawing.Color.Yellow
        Appearance123.BackColor2 = System.Drawing.Color.White
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.btnFinGroupPro.HotTrackAppearance = Appearance123
        Me.btnFinGroupPro.Location = New System.Drawing.Point(336, 30)
        Me.btnFinGroupPro.Name = "btnFinGroupPro"
        Appearance124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance124.BackColor2 = System.Drawing.Color.White
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinGroupPro.PressedAppearance = Appearance124
        Me.btnFinGroupPro.Size = New System.Drawing.Size(28, 23)
        Me.btnFinGroupPro.TabIndex = 2
        Me.btnFinGroupPro.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinGroupPro.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkGroupProduct
        '
        Me.LinkGroupProduct.AutoSize = True
        Me.LinkGroupProduct.Location = New System.Drawing.Point(3, 35)
        Me.LinkGroupProduct.Name = "LinkGroupProduct"
        Me.LinkGroupProduct.Size = New System.Drawing.Size(61, 13)
        Me.LinkGroupProduct.TabIndex = 0
        Me.LinkGroupProduct.TabStop = True
        Me.LinkGroupProduct.Text = "Nhóm hàng"
        '
        'btnFinProduct
        '
        Appearance125.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance125.BackColor2 = System.Drawing.Color.White
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance125.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance125.FontData.BoldAsString = "True"
        Appearance125.ForeColor = System.Drawing.Color.Black
        Appearance125.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.btnFinProduct.Appearance = Appearance125
        Me.btnFinProduct.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnFinProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance126.BackColor = System.Drawing.Color.Yellow
        Appearance126.BackColor2 = System.Drawing.Color.White
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.btnFinProduct.HotTrackAppearance = Appearance126
        Me.btnFinProduct.Location = New System.Drawing.Point(336, 56)
        Me.btnFinProduct.Name = "btnFinProduct"
        Appearance127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance127.BackColor2 = System.Drawing.Color.White
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinProduct.PressedAppearance = Appearance127
        Me.btnFinProduct.Size = New System.Drawing.Size(28, 23)
        Me.btnFinProduct.TabIndex = 5
        Me.btnFinProduct.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinProduct.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinkProduct
        '
        Me.LinkProduct.AutoSize = True
        Me.LinkProduct.Location = New System.Drawing.Point(3, 61)
        Me.LinkProduct.Name = "LinkProduct"
        Me.LinkProduct.Size = New System.Drawing.Size(53, 13)
        Me.LinkProduct.TabIndex = 3
        Me.LinkProduct.TabStop = True
        Me.LinkProduct.Text = "Hàng hóa"
        '
        'CboTypeReport
        '
        Me.CboTypeReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTypeReport.FormattingEnabled = True
        Me.CboTypeReport.Location = New System.Drawing.Point(314, 198)
        Me.CboTypeReport.Name = "CboTypeReport"
        Me.CboTypeReport.Size = New System.Drawing.Size(157, 21)
        Me.CboTypeReport.TabIndex = 10
        '
        'btnFinNhanVien
        '
        Appearance169.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance169.BackColor2 = System.Drawing.Color.White
        Appearance169.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance169.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance169.FontData.BoldAsString = "True"
        Appearance169.ForeColor = System.Drawing.Color.Black
        Appearance169.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.btnFinNhanVien.Appearance = Appearance169
        Me.btnFinNhanVien.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnFinNhanVien.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance170.BackColor = System.Drawing.Color.Yellow
        Appearance170.BackColor2 = System.Drawing.Color.White
        Appearance170.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.btnFinNhanVien.HotTrackAppearance = Appearance170
        Me.btnFinNhanVien.Location = New System.Drawing.Point(344, 61)
        Me.btnFinNhanVien.Name = "btnFinNhanVien"
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.btnFinNhanVien.PressedAppearance = Appearance1
        Me.btnFinNhanVien.Size = New System.Drawing.Size(28, 23)
        Me.btnFinNhanVien.TabIndex = 8
        Me.btnFinNhanVien.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinNhanVien.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkHideInReport
        '
        Me.chkHideInReport.AutoSize = True
        Me.chkHideInReport.Location = New System.Drawing.Point(552, 41)
        Me.chkHideInReport.Name = "chkHideInReport"
        Me.chkHideInReport.Size = New System.Drawing.Size(181, 17)
        Me.chkHideInReport.TabIndex = 7
        Me.chkHideInReport.Text = "Xem theo cấu hình thu / chi khác"
        Me.chkHideInReport.UseVisualStyleBackColor = True
        '
        'LinkNhanVien
        '
        Me.LinkNhanVien.AutoSize = True
        Me.LinkNhanVien.Location = New System.Drawing.Point(14, 67)
        Me.LinkNhanVien.Name = "LinkNhanVien"
        Me.LinkNhanVien.Size = New System.Drawing.Size(55, 13)
        Me.LinkNhanVien.TabIndex = 6
        Me.LinkNhanVien.TabStop = True
        Me.LinkNhanVien.Text = "Nhân viên"
        '
        'bntPrint
        '
        Appearance171.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance171.BackColor2 = System.Drawing.Color.White
        Appearance171.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance171.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance171.FontData.BoldAsString = "True"
        Appearance171.ForeColor = System.Drawing.Color.Black
        Appearance171.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance171
        Me.bntPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance172.BackColor = System.Drawing.Color.Yellow
        Appearance172.BackColor2 = System.Drawing.Color.White
        Appearance172.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.bntPrint.HotTrackAppearance = Appearance172
        Me.bntPrint.Location = New System.Drawing.Point(16, 195)
        Me.bntPrint.Name = "bntPrint"
        Appearance173.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance173.BackColor2 = System.Drawing.Color.White
        Appearance173.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntPrint.PressedAppearance = Appearance173
        Me.bntPrint.Size = New System.Drawing.Size(158, 25)
        Me.bntPrint.TabIndex = 11
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntRefresh
        '
        Appearance174.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance174.BackColor2 = System.Drawing.Color.White
        Appearance174.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance174.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance174.FontData.BoldAsString = "True"
        Appearance174.ForeColor = System.Drawing.Color.Black
        Appearance174.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.bntRefresh.Appearance = Appearance174
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance175.BackColor = System.Drawing.Color.Yellow
        Appearance175.BackColor2 = System.Drawing.Color.White
        Appearance175.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalAfterGlassAndBase
        Me.bntRefresh.HotTrackAppearance = Appearance175
        Me.bntRefresh.Location = New System.Drawing.Point(286, 0)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance176.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance176.BackColor2 = System.Drawing.Color.White
        Appearance176.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.bntRefresh.PressedAppearance = Appearance176
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 12
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(626, 5)
        Me.lblOpenfile.Name = "lblOpenfile"
        Me.lblOpenfile.Size = New System.Drawing.Size(74, 13)
        Me.lblOpenfile.TabIndex = 13
        Me.lblOpenfile.TabStop = True
        Me.lblOpenfile.Text = "Mở file Report"
        '
        'lblPicvidu
        '
        Me.lblPicvidu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPicvidu.AutoSize = True
        Me.lblPicvidu.Location = New System.Drawing.Point(738, 5)
        Me.lblPicvidu.Name = "lblPicvidu"
        Me.lblPicvidu.Size = New System.Drawing.Size(81, 13)
        Me.lblPicvidu.TabIndex = 14
        Me.lblPicvidu.TabStop = True
        Me.lblPicvidu.Text = "Chọn hình ví dụ"
        '
        'chReturn
        '
        Me.chReturn.AutoSize = True
        Me.chReturn.Checked = True
        Me.chReturn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chReturn.Location = New System.Drawing.Point(465, 41)
        Me.chReturn.Name = "chReturn"
        Me.chReturn.Size = New System.Drawing.Size(81, 17)
        Me.chReturn.TabIndex = 6
        Me.chReturn.Text = "Hàng trả lại"
        Me.chReturn.UseVisualStyleBackColor = True
        '
        'chOther
        '
        Me.chOther.AutoSize = True
        Me.chOther.Location = New System.Drawing.Point(349, 41)
        Me.chOther.Name = "chOther"
        Me.chOther.Size = New System.Drawing.Size(107, 17)
        Me.chOther.TabIndex = 5
        Me.chOther.Text = "Số liệu xuất khác"
        Me.chOther.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(1, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 19)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = " Chọn điều kiện"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lstFunc)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 399)
        Me.Panel1.TabIndex = 14
        '
        'lstFunc
        '
        Me.lstFunc.BackColor = System.Drawing.Color.AliceBlue
        Me.lstFunc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFunc.Dock = System.Windows.Forms.DockStyle.Right
        Me.lstFunc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFunc.FormattingEnabled = True
        Me.lstFunc.ItemHeight = 16
        Me.lstFunc.Location = New System.Drawing.Point(16, 28)
        Me.lstFunc.Name = "lstFunc"
        Me.lstFunc.Size = New System.Drawing.Size(270, 368)
        Me.lstFunc.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(286, 28)
        Me.Panel5.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(151, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "  Chọn báo cáo"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.pic1)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(286, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(541, 399)
        Me.Panel2.TabIndex = 15
        '
        'pic1
        '
        Me.pic1.AllowDrop = True
        Appearance178.AlphaLevel = CType(30, Short)
        Appearance178.BackColor = System.Drawing.Color.Transparent
        Appearance178.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Appearance178.ImageBackgroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance178.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.PaddingEdge
        Appearance178.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance178.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance178.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.pic1.Appearance = Appearance178
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.pic1.Size = New System.Drawing.Size(533, 389)
        Me.pic1.TabIndex = 1
        '
        'UltraLabel5
        '
        Appearance179.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance179
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(533, 10)
        Me.UltraLabel5.TabIndex = 0
        '
        'UltraLabel4
        '
        Appearance177.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance177
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(533, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 399)
        Me.UltraLabel4.TabIndex = 20
        '
        'frmReportOfTotal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(827, 686)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Groupboxdk)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmReportOfTotal"
        Me.Text = "frmReportOfTotal"
        CType(Me.cmbUnitExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupboxdk.ResumeLayout(False)
        Me.Groupboxdk.PerformLayout()
        Me.PanObject.ResumeLayout(False)
        Me.PanObject.PerformLayout()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNganh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanProduct.ResumeLayout(False)
        Me.PanProduct.PerformLayout()
        CType(Me.cbobranch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
