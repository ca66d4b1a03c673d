<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDanhsachPhieuchuaduyet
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
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand28 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand29 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand30 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand31 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand32 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand33 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand34 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand35 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance225 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance227 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridPhieunhap = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridXuattra = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridPhieuxuat = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridNhaptra = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridNhapkhac = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gridxuatkhac = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gridphieuthu = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gridphieuchi = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.tabInfo = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel16 = New System.Windows.Forms.LinkLabel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.LinkLabel17 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel18 = New System.Windows.Forms.LinkLabel
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridPhieunhap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GridXuattra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GridPhieuxuat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.GridNhaptra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.GridNhapkhac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.Gridxuatkhac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.Gridphieuthu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.Gridphieuchi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tabInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridPhieunhap)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(662, 290)
        '
        'GridPhieunhap
        '
        Appearance32.BackColor = System.Drawing.Color.White
        Me.GridPhieunhap.DisplayLayout.Appearance = Appearance32
        UltraGridBand28.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand28.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand28.Override.RowAppearance = Appearance31
        Me.GridPhieunhap.DisplayLayout.BandsSerializer.Add(UltraGridBand28)
        Me.GridPhieunhap.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridPhieunhap.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridPhieunhap.DisplayLayout.GroupByBox.Hidden = True
        Me.GridPhieunhap.DisplayLayout.InterBandSpacing = 10
        Me.GridPhieunhap.DisplayLayout.MaxColScrollRegions = 1
        Me.GridPhieunhap.DisplayLayout.MaxRowScrollRegions = 1
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridPhieunhap.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.RoyalBlue
        Appearance35.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.White
        Me.GridPhieunhap.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.GridPhieunhap.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridPhieunhap.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridPhieunhap.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridPhieunhap.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Me.GridPhieunhap.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Me.GridPhieunhap.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPhieunhap.DisplayLayout.Override.FilterCellAppearanceActive = Appearance37
        Me.GridPhieunhap.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridPhieunhap.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridPhieunhap.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridPhieunhap.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridPhieunhap.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPhieunhap.DisplayLayout.Override.FilterRowAppearance = Appearance38
        Me.GridPhieunhap.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridPhieunhap.DisplayLayout.Override.HeaderAppearance = Appearance39
        Me.GridPhieunhap.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance40.BackColor = System.Drawing.Color.AliceBlue
        Me.GridPhieunhap.DisplayLayout.Override.RowAlternateAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.Color.AliceBlue
        Appearance41.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridPhieunhap.DisplayLayout.Override.RowSelectorAppearance = Appearance41
        Me.GridPhieunhap.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridPhieunhap.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridPhieunhap.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.ForeColor = System.Drawing.Color.Black
        Me.GridPhieunhap.DisplayLayout.Override.SelectedRowAppearance = Appearance42
        Me.GridPhieunhap.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridPhieunhap.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        Me.GridPhieunhap.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.GridPhieunhap.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridPhieunhap.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridPhieunhap.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridPhieunhap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPhieunhap.Location = New System.Drawing.Point(0, 0)
        Me.GridPhieunhap.Name = "GridPhieunhap"
        Me.GridPhieunhap.Size = New System.Drawing.Size(662, 263)
        Me.GridPhieunhap.TabIndex = 44
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridXuattra)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(662, 290)
        '
        'GridXuattra
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Me.GridXuattra.DisplayLayout.Appearance = Appearance43
        UltraGridBand29.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand29.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance58.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand29.Override.RowAppearance = Appearance58
        Me.GridXuattra.DisplayLayout.BandsSerializer.Add(UltraGridBand29)
        Me.GridXuattra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridXuattra.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridXuattra.DisplayLayout.GroupByBox.Hidden = True
        Me.GridXuattra.DisplayLayout.InterBandSpacing = 10
        Me.GridXuattra.DisplayLayout.MaxColScrollRegions = 1
        Me.GridXuattra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridXuattra.DisplayLayout.Override.ActiveCellAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.Color.RoyalBlue
        Appearance60.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.ForeColor = System.Drawing.Color.White
        Me.GridXuattra.DisplayLayout.Override.ActiveRowAppearance = Appearance60
        Me.GridXuattra.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridXuattra.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridXuattra.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridXuattra.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Me.GridXuattra.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Me.GridXuattra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridXuattra.DisplayLayout.Override.FilterCellAppearanceActive = Appearance62
        Me.GridXuattra.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridXuattra.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridXuattra.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridXuattra.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridXuattra.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridXuattra.DisplayLayout.Override.FilterRowAppearance = Appearance63
        Me.GridXuattra.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance64.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.TextHAlignAsString = "Left"
        Appearance64.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridXuattra.DisplayLayout.Override.HeaderAppearance = Appearance64
        Me.GridXuattra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance65.BackColor = System.Drawing.Color.AliceBlue
        Me.GridXuattra.DisplayLayout.Override.RowAlternateAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.Color.AliceBlue
        Appearance66.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridXuattra.DisplayLayout.Override.RowSelectorAppearance = Appearance66
        Me.GridXuattra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridXuattra.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridXuattra.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.ForeColor = System.Drawing.Color.Black
        Me.GridXuattra.DisplayLayout.Override.SelectedRowAppearance = Appearance67
        Me.GridXuattra.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridXuattra.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        Me.GridXuattra.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.GridXuattra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridXuattra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridXuattra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridXuattra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridXuattra.Location = New System.Drawing.Point(0, 0)
        Me.GridXuattra.Name = "GridXuattra"
        Me.GridXuattra.Size = New System.Drawing.Size(662, 263)
        Me.GridXuattra.TabIndex = 44
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GridPhieuxuat)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(662, 290)
        '
        'GridPhieuxuat
        '
        Appearance68.BackColor = System.Drawing.Color.White
        Me.GridPhieuxuat.DisplayLayout.Appearance = Appearance68
        UltraGridBand30.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand30.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance85.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand30.Override.RowAppearance = Appearance85
        Me.GridPhieuxuat.DisplayLayout.BandsSerializer.Add(UltraGridBand30)
        Me.GridPhieuxuat.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridPhieuxuat.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridPhieuxuat.DisplayLayout.GroupByBox.Hidden = True
        Me.GridPhieuxuat.DisplayLayout.InterBandSpacing = 10
        Me.GridPhieuxuat.DisplayLayout.MaxColScrollRegions = 1
        Me.GridPhieuxuat.DisplayLayout.MaxRowScrollRegions = 1
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridPhieuxuat.DisplayLayout.Override.ActiveCellAppearance = Appearance86
        Appearance87.BackColor = System.Drawing.Color.RoyalBlue
        Appearance87.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.ForeColor = System.Drawing.Color.White
        Me.GridPhieuxuat.DisplayLayout.Override.ActiveRowAppearance = Appearance87
        Me.GridPhieuxuat.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridPhieuxuat.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridPhieuxuat.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridPhieuxuat.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Me.GridPhieuxuat.DisplayLayout.Override.CardAreaAppearance = Appearance88
        Me.GridPhieuxuat.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance89.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPhieuxuat.DisplayLayout.Override.FilterCellAppearanceActive = Appearance89
        Me.GridPhieuxuat.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridPhieuxuat.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridPhieuxuat.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridPhieuxuat.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridPhieuxuat.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridPhieuxuat.DisplayLayout.Override.FilterRowAppearance = Appearance90
        Me.GridPhieuxuat.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance91.FontData.BoldAsString = "True"
        Appearance91.TextHAlignAsString = "Left"
        Appearance91.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridPhieuxuat.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.GridPhieuxuat.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance92.BackColor = System.Drawing.Color.AliceBlue
        Me.GridPhieuxuat.DisplayLayout.Override.RowAlternateAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.Color.AliceBlue
        Appearance93.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridPhieuxuat.DisplayLayout.Override.RowSelectorAppearance = Appearance93
        Me.GridPhieuxuat.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridPhieuxuat.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridPhieuxuat.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance94.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance94.ForeColor = System.Drawing.Color.Black
        Me.GridPhieuxuat.DisplayLayout.Override.SelectedRowAppearance = Appearance94
        Me.GridPhieuxuat.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridPhieuxuat.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        Me.GridPhieuxuat.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.GridPhieuxuat.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridPhieuxuat.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridPhieuxuat.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridPhieuxuat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPhieuxuat.Location = New System.Drawing.Point(0, 0)
        Me.GridPhieuxuat.Name = "GridPhieuxuat"
        Me.GridPhieuxuat.Size = New System.Drawing.Size(662, 263)
        Me.GridPhieuxuat.TabIndex = 44
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.GridNhaptra)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(662, 290)
        '
        'GridNhaptra
        '
        Appearance95.BackColor = System.Drawing.Color.White
        Me.GridNhaptra.DisplayLayout.Appearance = Appearance95
        UltraGridBand31.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand31.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance112.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand31.Override.RowAppearance = Appearance112
        Me.GridNhaptra.DisplayLayout.BandsSerializer.Add(UltraGridBand31)
        Me.GridNhaptra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridNhaptra.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridNhaptra.DisplayLayout.GroupByBox.Hidden = True
        Me.GridNhaptra.DisplayLayout.InterBandSpacing = 10
        Me.GridNhaptra.DisplayLayout.MaxColScrollRegions = 1
        Me.GridNhaptra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridNhaptra.DisplayLayout.Override.ActiveCellAppearance = Appearance113
        Appearance114.BackColor = System.Drawing.Color.RoyalBlue
        Appearance114.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance114.FontData.BoldAsString = "True"
        Appearance114.ForeColor = System.Drawing.Color.White
        Me.GridNhaptra.DisplayLayout.Override.ActiveRowAppearance = Appearance114
        Me.GridNhaptra.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridNhaptra.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridNhaptra.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridNhaptra.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance115.BackColor = System.Drawing.Color.Transparent
        Me.GridNhaptra.DisplayLayout.Override.CardAreaAppearance = Appearance115
        Me.GridNhaptra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance116.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridNhaptra.DisplayLayout.Override.FilterCellAppearanceActive = Appearance116
        Me.GridNhaptra.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridNhaptra.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridNhaptra.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridNhaptra.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridNhaptra.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance117.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridNhaptra.DisplayLayout.Override.FilterRowAppearance = Appearance117
        Me.GridNhaptra.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance118.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance118.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance118.FontData.BoldAsString = "True"
        Appearance118.TextHAlignAsString = "Left"
        Appearance118.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridNhaptra.DisplayLayout.Override.HeaderAppearance = Appearance118
        Me.GridNhaptra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance119.BackColor = System.Drawing.Color.AliceBlue
        Me.GridNhaptra.DisplayLayout.Override.RowAlternateAppearance = Appearance119
        Appearance120.BackColor = System.Drawing.Color.AliceBlue
        Appearance120.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridNhaptra.DisplayLayout.Override.RowSelectorAppearance = Appearance120
        Me.GridNhaptra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridNhaptra.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridNhaptra.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance121.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance121.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance121.ForeColor = System.Drawing.Color.Black
        Me.GridNhaptra.DisplayLayout.Override.SelectedRowAppearance = Appearance121
        Me.GridNhaptra.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridNhaptra.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        Me.GridNhaptra.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.GridNhaptra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridNhaptra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridNhaptra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridNhaptra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridNhaptra.Location = New System.Drawing.Point(0, 0)
        Me.GridNhaptra.Name = "GridNhaptra"
        Me.GridNhaptra.Size = New System.Drawing.Size(662, 263)
        Me.GridNhaptra.TabIndex = 44
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.GridNhapkhac)
        Me.UltraTabPageControl5.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(662, 290)
        '
        'GridNhapkhac
        '
        Appearance122.BackColor = System.Drawing.Color.White
        Me.GridNhapkhac.DisplayLayout.Appearance = Appearance122
        UltraGridBand32.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand32.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance139.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand32.Override.RowAppearance = Appearance139
        Me.GridNhapkhac.DisplayLayout.BandsSerializer.Add(UltraGridBand32)
        Me.GridNhapkhac.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridNhapkhac.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridNhapkhac.DisplayLayout.GroupByBox.Hidden = True
        Me.GridNhapkhac.DisplayLayout.InterBandSpacing = 10
        Me.GridNhapkhac.DisplayLayout.MaxColScrollRegions = 1
        Me.GridNhapkhac.DisplayLayout.MaxRowScrollRegions = 1
        Appearance140.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridNhapkhac.DisplayLayout.Override.ActiveCellAppearance = Appearance140
        Appearance141.BackColor = System.Drawing.Color.RoyalBlue
        Appearance141.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance141.FontData.BoldAsString = "True"
        Appearance141.ForeColor = System.Drawing.Color.White
        Me.GridNhapkhac.DisplayLayout.Override.ActiveRowAppearance = Appearance141
        Me.GridNhapkhac.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridNhapkhac.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GridNhapkhac.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridNhapkhac.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance142.BackColor = System.Drawing.Color.Transparent
        Me.GridNhapkhac.DisplayLayout.Override.CardAreaAppearance = Appearance142
        Me.GridNhapkhac.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance143.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridNhapkhac.DisplayLayout.Override.FilterCellAppearanceActive = Appearance143
        Me.GridNhapkhac.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridNhapkhac.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridNhapkhac.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridNhapkhac.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridNhapkhac.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance144.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridNhapkhac.DisplayLayout.Override.FilterRowAppearance = Appearance144
        Me.GridNhapkhac.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance145.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance145.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance145.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance145.FontData.BoldAsString = "True"
        Appearance145.TextHAlignAsString = "Left"
        Appearance145.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridNhapkhac.DisplayLayout.Override.HeaderAppearance = Appearance145
        Me.GridNhapkhac.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance146.BackColor = System.Drawing.Color.AliceBlue
        Me.GridNhapkhac.DisplayLayout.Override.RowAlternateAppearance = Appearance146
        Appearance147.BackColor = System.Drawing.Color.AliceBlue
        Appearance147.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance147.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridNhapkhac.DisplayLayout.Override.RowSelectorAppearance = Appearance147
        Me.GridNhapkhac.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.GridNhapkhac.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridNhapkhac.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance148.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance148.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance148.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance148.ForeColor = System.Drawing.Color.Black
        Me.GridNhapkhac.DisplayLayout.Override.SelectedRowAppearance = Appearance148
        Me.GridNhapkhac.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.GridNhapkhac.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        Me.GridNhapkhac.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.GridNhapkhac.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridNhapkhac.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridNhapkhac.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridNhapkhac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridNhapkhac.Location = New System.Drawing.Point(0, 0)
        Me.GridNhapkhac.Name = "GridNhapkhac"
        Me.GridNhapkhac.Size = New System.Drawing.Size(662, 263)
        Me.GridNhapkhac.TabIndex = 44
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Gridxuatkhac)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(662, 290)
        '
        'Gridxuatkhac
        '
        Appearance149.BackColor = System.Drawing.Color.White
        Me.Gridxuatkhac.DisplayLayout.Appearance = Appearance149
        UltraGridBand33.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand33.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance166.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand33.Override.RowAppearance = Appearance166
        Me.Gridxuatkhac.DisplayLayout.BandsSerializer.Add(UltraGridBand33)
        Me.Gridxuatkhac.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Gridxuatkhac.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Gridxuatkhac.DisplayLayout.GroupByBox.Hidden = True
        Me.Gridxuatkhac.DisplayLayout.InterBandSpacing = 10
        Me.Gridxuatkhac.DisplayLayout.MaxColScrollRegions = 1
        Me.Gridxuatkhac.DisplayLayout.MaxRowScrollRegions = 1
        Appearance167.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gridxuatkhac.DisplayLayout.Override.ActiveCellAppearance = Appearance167
        Appearance168.BackColor = System.Drawing.Color.RoyalBlue
        Appearance168.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance168.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance168.FontData.BoldAsString = "True"
        Appearance168.ForeColor = System.Drawing.Color.White
        Me.Gridxuatkhac.DisplayLayout.Override.ActiveRowAppearance = Appearance168
        Me.Gridxuatkhac.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Gridxuatkhac.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Gridxuatkhac.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Gridxuatkhac.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance169.BackColor = System.Drawing.Color.Transparent
        Me.Gridxuatkhac.DisplayLayout.Override.CardAreaAppearance = Appearance169
        Me.Gridxuatkhac.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance170.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Gridxuatkhac.DisplayLayout.Override.FilterCellAppearanceActive = Appearance170
        Me.Gridxuatkhac.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Gridxuatkhac.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Gridxuatkhac.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Gridxuatkhac.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Gridxuatkhac.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance171.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Gridxuatkhac.DisplayLayout.Override.FilterRowAppearance = Appearance171
        Me.Gridxuatkhac.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance172.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance172.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance172.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance172.FontData.BoldAsString = "True"
        Appearance172.TextHAlignAsString = "Left"
        Appearance172.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Gridxuatkhac.DisplayLayout.Override.HeaderAppearance = Appearance172
        Me.Gridxuatkhac.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance173.BackColor = System.Drawing.Color.AliceBlue
        Me.Gridxuatkhac.DisplayLayout.Override.RowAlternateAppearance = Appearance173
        Appearance174.BackColor = System.Drawing.Color.AliceBlue
        Appearance174.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance174.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Gridxuatkhac.DisplayLayout.Override.RowSelectorAppearance = Appearance174
        Me.Gridxuatkhac.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.Gridxuatkhac.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Gridxuatkhac.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance175.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance175.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance175.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance175.ForeColor = System.Drawing.Color.Black
        Me.Gridxuatkhac.DisplayLayout.Override.SelectedRowAppearance = Appearance175
        Me.Gridxuatkhac.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.Gridxuatkhac.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        Me.Gridxuatkhac.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.Gridxuatkhac.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Gridxuatkhac.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Gridxuatkhac.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Gridxuatkhac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gridxuatkhac.Location = New System.Drawing.Point(0, 0)
        Me.Gridxuatkhac.Name = "Gridxuatkhac"
        Me.Gridxuatkhac.Size = New System.Drawing.Size(662, 263)
        Me.Gridxuatkhac.TabIndex = 44
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Gridphieuthu)
        Me.UltraTabPageControl7.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(662, 290)
        '
        'Gridphieuthu
        '
        Appearance176.BackColor = System.Drawing.Color.White
        Me.Gridphieuthu.DisplayLayout.Appearance = Appearance176
        UltraGridBand34.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand34.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance193.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand34.Override.RowAppearance = Appearance193
        Me.Gridphieuthu.DisplayLayout.BandsSerializer.Add(UltraGridBand34)
        Me.Gridphieuthu.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Gridphieuthu.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Gridphieuthu.DisplayLayout.GroupByBox.Hidden = True
        Me.Gridphieuthu.DisplayLayout.InterBandSpacing = 10
        Me.Gridphieuthu.DisplayLayout.MaxColScrollRegions = 1
        Me.Gridphieuthu.DisplayLayout.MaxRowScrollRegions = 1
        Appearance194.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance194.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gridphieuthu.DisplayLayout.Override.ActiveCellAppearance = Appearance194
        Appearance195.BackColor = System.Drawing.Color.RoyalBlue
        Appearance195.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance195.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance195.FontData.BoldAsString = "True"
        Appearance195.ForeColor = System.Drawing.Color.White
        Me.Gridphieuthu.DisplayLayout.Override.ActiveRowAppearance = Appearance195
        Me.Gridphieuthu.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Gridphieuthu.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Gridphieuthu.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Gridphieuthu.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance196.BackColor = System.Drawing.Color.Transparent
        Me.Gridphieuthu.DisplayLayout.Override.CardAreaAppearance = Appearance196
        Me.Gridphieuthu.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance197.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Gridphieuthu.DisplayLayout.Override.FilterCellAppearanceActive = Appearance197
        Me.Gridphieuthu.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Gridphieuthu.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Gridphieuthu.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Gridphieuthu.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Gridphieuthu.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance198.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Gridphieuthu.DisplayLayout.Override.FilterRowAppearance = Appearance198
        Me.Gridphieuthu.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance199.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance199.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance199.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance199.FontData.BoldAsString = "True"
        Appearance199.TextHAlignAsString = "Left"
        Appearance199.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Gridphieuthu.DisplayLayout.Override.HeaderAppearance = Appearance199
        Me.Gridphieuthu.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance200.BackColor = System.Drawing.Color.AliceBlue
        Me.Gridphieuthu.DisplayLayout.Override.RowAlternateAppearance = Appearance200
        Appearance201.BackColor = System.Drawing.Color.AliceBlue
        Appearance201.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance201.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Gridphieuthu.DisplayLayout.Override.RowSelectorAppearance = Appearance201
        Me.Gridphieuthu.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.Gridphieuthu.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Gridphieuthu.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance202.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance202.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance202.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance202.ForeColor = System.Drawing.Color.Black
        Me.Gridphieuthu.DisplayLayout.Override.SelectedRowAppearance = Appearance202
        Me.Gridphieuthu.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.Gridphieuthu.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        Me.Gridphieuthu.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.Gridphieuthu.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Gridphieuthu.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Gridphieuthu.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Gridphieuthu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gridphieuthu.Location = New System.Drawing.Point(0, 0)
        Me.Gridphieuthu.Name = "Gridphieuthu"
        Me.Gridphieuthu.Size = New System.Drawing.Size(662, 263)
        Me.Gridphieuthu.TabIndex = 44
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Gridphieuchi)
        Me.UltraTabPageControl8.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(662, 290)
        '
        'Gridphieuchi
        '
        Appearance203.BackColor = System.Drawing.Color.White
        Me.Gridphieuchi.DisplayLayout.Appearance = Appearance203
        UltraGridBand35.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand35.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance220.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand35.Override.RowAppearance = Appearance220
        Me.Gridphieuchi.DisplayLayout.BandsSerializer.Add(UltraGridBand35)
        Me.Gridphieuchi.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Gridphieuchi.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Gridphieuchi.DisplayLayout.GroupByBox.Hidden = True
        Me.Gridphieuchi.DisplayLayout.InterBandSpacing = 10
        Me.Gridphieuchi.DisplayLayout.MaxColScrollRegions = 1
        Me.Gridphieuchi.DisplayLayout.MaxRowScrollRegions = 1
        Appearance221.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance221.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gridphieuchi.DisplayLayout.Override.ActiveCellAppearance = Appearance221
        Appearance222.BackColor = System.Drawing.Color.RoyalBlue
        Appearance222.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance222.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance222.FontData.BoldAsString = "True"
        Appearance222.ForeColor = System.Drawing.Color.White
        Me.Gridphieuchi.DisplayLayout.Override.ActiveRowAppearance = Appearance222
        Me.Gridphieuchi.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Gridphieuchi.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Gridphieuchi.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Gridphieuchi.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance223.BackColor = System.Drawing.Color.Transparent
        Me.Gridphieuchi.DisplayLayout.Override.CardAreaAppearance = Appearance223
        Me.Gridphieuchi.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance224.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Gridphieuchi.DisplayLayout.Override.FilterCellAppearanceActive = Appearance224
        Me.Gridphieuchi.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Gridphieuchi.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Gridphieuchi.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Gridphieuchi.DisplayLayout.Override.FilterOperatorDropDownItems = CType((Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Match Or Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems.Contains), Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Gridphieuchi.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance225.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Gridphieuchi.DisplayLayout.Override.FilterRowAppearance = Appearance225
        Me.Gridphieuchi.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance226.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance226.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance226.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance226.FontData.BoldAsString = "True"
        Appearance226.TextHAlignAsString = "Left"
        Appearance226.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Gridphieuchi.DisplayLayout.Override.HeaderAppearance = Appearance226
        Me.Gridphieuchi.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance227.BackColor = System.Drawing.Color.AliceBlue
        Me.Gridphieuchi.DisplayLayout.Override.RowAlternateAppearance = Appearance227
        Appearance228.BackColor = System.Drawing.Color.AliceBlue
        Appearance228.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance228.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Gridphieuchi.DisplayLayout.Override.RowSelectorAppearance = Appearance228
        Me.Gridphieuchi.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.Gridphieuchi.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Gridphieuchi.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance229.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance229.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance229.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance229.ForeColor = System.Drawing.Color.Black
        Me.Gridphieuchi.DisplayLayout.Override.SelectedRowAppearance = Appearance229
        Me.Gridphieuchi.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Me.Gridphieuchi.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        Me.Gridphieuchi.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.Gridphieuchi.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Gridphieuchi.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Gridphieuchi.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Gridphieuchi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gridphieuchi.Location = New System.Drawing.Point(0, 0)
        Me.Gridphieuchi.Name = "Gridphieuchi"
        Me.Gridphieuchi.Size = New System.Drawing.Size(662, 263)
        Me.Gridphieuchi.TabIndex = 44
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(666, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(23, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 34)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Duyệt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(232, 23)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(147, 23)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Chọn tất cả"
        '
        'tabInfo
        '
        Me.tabInfo.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabInfo.Controls.Add(Me.UltraTabPageControl1)
        Me.tabInfo.Controls.Add(Me.UltraTabPageControl2)
        Me.tabInfo.Controls.Add(Me.UltraTabPageControl3)
        Me.tabInfo.Controls.Add(Me.UltraTabPageControl4)
        Me.tabInfo.Controls.Add(Me.UltraTabPageControl5)
        Me.tabInfo.Controls.Add(Me.UltraTabPageControl6)
        Me.tabInfo.Controls.Add(Me.UltraTabPageControl7)
        Me.tabInfo.Controls.Add(Me.UltraTabPageControl8)
        Me.tabInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabInfo.Location = New System.Drawing.Point(0, 55)
        Me.tabInfo.Name = "tabInfo"
        Me.tabInfo.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabInfo.Size = New System.Drawing.Size(666, 316)
        Me.tabInfo.TabIndex = 1
        UltraTab1.Key = "phieunhap"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Phiếu nhập"
        UltraTab2.Key = "xuattra"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Xuất trả"
        UltraTab3.Key = "phieuxuat"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Phiếu xuất"
        UltraTab4.Key = "nhaptra"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Nhập trả"
        UltraTab5.Key = "nhapkhac"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Nhập khác"
        UltraTab6.Key = "xuatkhac"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Xuất khác"
        UltraTab7.Key = "phieuthu"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Phiếu thu"
        UltraTab8.Key = "phieuchi"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Phiếu chi"
        Me.tabInfo.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(662, 290)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.LinkLabel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 263)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(662, 27)
        Me.Panel1.TabIndex = 45
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(109, 8)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel3.TabIndex = 3
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(24, 8)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel4.TabIndex = 2
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Chọn tất cả"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LinkLabel5)
        Me.Panel2.Controls.Add(Me.LinkLabel6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 263)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(662, 27)
        Me.Panel2.TabIndex = 46
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(109, 8)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel5.TabIndex = 3
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(24, 8)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel6.TabIndex = 2
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Chọn tất cả"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LinkLabel7)
        Me.Panel3.Controls.Add(Me.LinkLabel8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 263)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(662, 27)
        Me.Panel3.TabIndex = 46
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(109, 8)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel7.TabIndex = 3
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Location = New System.Drawing.Point(24, 8)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel8.TabIndex = 2
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Chọn tất cả"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LinkLabel9)
        Me.Panel4.Controls.Add(Me.LinkLabel10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 263)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(662, 27)
        Me.Panel4.TabIndex = 46
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Location = New System.Drawing.Point(109, 8)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel9.TabIndex = 3
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Location = New System.Drawing.Point(24, 8)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel10.TabIndex = 2
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Chọn tất cả"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LinkLabel11)
        Me.Panel5.Controls.Add(Me.LinkLabel12)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 263)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(662, 27)
        Me.Panel5.TabIndex = 46
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Location = New System.Drawing.Point(109, 8)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel11.TabIndex = 3
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel12
        '
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.Location = New System.Drawing.Point(24, 8)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel12.TabIndex = 2
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Chọn tất cả"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.LinkLabel13)
        Me.Panel6.Controls.Add(Me.LinkLabel14)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 263)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(662, 27)
        Me.Panel6.TabIndex = 46
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.Location = New System.Drawing.Point(109, 8)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel13.TabIndex = 3
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel14
        '
        Me.LinkLabel14.AutoSize = True
        Me.LinkLabel14.Location = New System.Drawing.Point(24, 8)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel14.TabIndex = 2
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "Chọn tất cả"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.LinkLabel15)
        Me.Panel7.Controls.Add(Me.LinkLabel16)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 263)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(662, 27)
        Me.Panel7.TabIndex = 46
        '
        'LinkLabel15
        '
        Me.LinkLabel15.AutoSize = True
        Me.LinkLabel15.Location = New System.Drawing.Point(109, 8)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel15.TabIndex = 3
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel16
        '
        Me.LinkLabel16.AutoSize = True
        Me.LinkLabel16.Location = New System.Drawing.Point(24, 8)
        Me.LinkLabel16.Name = "LinkLabel16"
        Me.LinkLabel16.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel16.TabIndex = 2
        Me.LinkLabel16.TabStop = True
        Me.LinkLabel16.Text = "Chọn tất cả"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.LinkLabel17)
        Me.Panel8.Controls.Add(Me.LinkLabel18)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 263)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(662, 27)
        Me.Panel8.TabIndex = 46
        '
        'LinkLabel17
        '
        Me.LinkLabel17.AutoSize = True
        Me.LinkLabel17.Location = New System.Drawing.Point(109, 8)
        Me.LinkLabel17.Name = "LinkLabel17"
        Me.LinkLabel17.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel17.TabIndex = 3
        Me.LinkLabel17.TabStop = True
        Me.LinkLabel17.Text = "Bỏ chọn tất cả"
        '
        'LinkLabel18
        '
        Me.LinkLabel18.AutoSize = True
        Me.LinkLabel18.Location = New System.Drawing.Point(24, 8)
        Me.LinkLabel18.Name = "LinkLabel18"
        Me.LinkLabel18.Size = New System.Drawing.Size(62, 13)
        Me.LinkLabel18.TabIndex = 2
        Me.LinkLabel18.TabStop = True
        Me.LinkLabel18.Text = "Chọn tất cả"
        '
        'frmDanhsachPhieuchuaduyet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 371)
        Me.Controls.Add(Me.tabInfo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmDanhsachPhieuchuaduyet"
        Me.Text = "frmDanhsachPhieuchuaduyet"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridPhieunhap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GridXuattra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GridPhieuxuat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.GridNhaptra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.GridNhapkhac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.Gridxuatkhac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.Gridphieuthu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.Gridphieuchi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tabInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tabInfo As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GridPhieunhap As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridXuattra As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridPhieuxuat As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridNhaptra As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridNhapkhac As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Gridxuatkhac As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Gridphieuthu As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Gridphieuchi As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel14 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel15 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel16 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel17 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel18 As System.Windows.Forms.LinkLabel
End Class
