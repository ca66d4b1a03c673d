<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList_HQ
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
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceGetHQ As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridObject = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridImport = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridImport_Other = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridImport_Return = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridOrder = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridOrder_Other = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridOrder_Return = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.TabHQ = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.btnSend = New Infragistics.Win.Misc.UltraButton
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GridImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GridImport_Other, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.GridImport_Return, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.GridOrder_Other, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.GridOrder_Return, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabHQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHQ.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridObject)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(707, 372)
        '
        'GridObject
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Appearance = Appearance18
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance28
        Me.GridObject.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridObject.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridObject.DisplayLayout.GroupByBox.Hidden = True
        Me.GridObject.DisplayLayout.InterBandSpacing = 10
        Me.GridObject.DisplayLayout.MaxColScrollRegions = 1
        Me.GridObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridObject.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.RoyalBlue
        Appearance30.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.GridObject.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridObject.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridObject.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.GridObject.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Me.GridObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridObject.DisplayLayout.Override.FilterCellAppearanceActive = Appearance31
        Me.GridObject.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridObject.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridObject.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridObject.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridObject.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridObject.DisplayLayout.Override.FilterRowAppearance = Appearance33
        Me.GridObject.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.TextHAlignAsString = "Left"
        Appearance34.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridObject.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.GridObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance35.BackColor = System.Drawing.Color.AliceBlue
        Me.GridObject.DisplayLayout.Override.RowAlternateAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.AliceBlue
        Appearance36.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridObject.DisplayLayout.Override.RowSelectorAppearance = Appearance36
        Me.GridObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridObject.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridObject.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.ForeColor = System.Drawing.Color.Black
        Me.GridObject.DisplayLayout.Override.SelectedRowAppearance = Appearance37
        Me.GridObject.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridObject.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridObject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridObject.Location = New System.Drawing.Point(0, 0)
        Me.GridObject.Name = "GridObject"
        Me.GridObject.Size = New System.Drawing.Size(707, 372)
        Me.GridObject.TabIndex = 6
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridImport)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(707, 372)
        '
        'GridImport
        '
        Appearance39.BackColor = System.Drawing.Color.White
        Me.GridImport.DisplayLayout.Appearance = Appearance39
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance62.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance62
        Me.GridImport.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridImport.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridImport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridImport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridImport.DisplayLayout.InterBandSpacing = 10
        Me.GridImport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridImport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridImport.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.RoyalBlue
        Appearance42.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.White
        Me.GridImport.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.GridImport.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridImport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.GridImport.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Me.GridImport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport.DisplayLayout.Override.FilterCellAppearanceActive = Appearance24
        Me.GridImport.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridImport.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridImport.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridImport.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridImport.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport.DisplayLayout.Override.FilterRowAppearance = Appearance22
        Me.GridImport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridImport.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.GridImport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance20.BackColor = System.Drawing.Color.AliceBlue
        Me.GridImport.DisplayLayout.Override.RowAlternateAppearance = Appearance20
        Appearance12.BackColor = System.Drawing.Color.AliceBlue
        Appearance12.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridImport.DisplayLayout.Override.RowSelectorAppearance = Appearance12
        Me.GridImport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridImport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.GridImport.DisplayLayout.Override.SelectedRowAppearance = Appearance3
        Me.GridImport.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridImport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridImport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridImport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridImport.Location = New System.Drawing.Point(0, 0)
        Me.GridImport.Name = "GridImport"
        Me.GridImport.Size = New System.Drawing.Size(707, 372)
        Me.GridImport.TabIndex = 3
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GridImport_Other)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(707, 372)
        '
        'GridImport_Other
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.GridImport_Other.DisplayLayout.Appearance = Appearance1
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance11
        Me.GridImport_Other.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridImport_Other.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridImport_Other.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridImport_Other.DisplayLayout.GroupByBox.Hidden = True
        Me.GridImport_Other.DisplayLayout.InterBandSpacing = 10
        Me.GridImport_Other.DisplayLayout.MaxColScrollRegions = 1
        Me.GridImport_Other.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridImport_Other.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.RoyalBlue
        Appearance7.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.GridImport_Other.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.GridImport_Other.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridImport_Other.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport_Other.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.GridImport_Other.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Me.GridImport_Other.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport_Other.DisplayLayout.Override.FilterCellAppearanceActive = Appearance8
        Me.GridImport_Other.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridImport_Other.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridImport_Other.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridImport_Other.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridImport_Other.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport_Other.DisplayLayout.Override.FilterRowAppearance = Appearance10
        Me.GridImport_Other.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance46.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.TextHAlignAsString = "Left"
        Appearance46.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridImport_Other.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.GridImport_Other.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance47.BackColor = System.Drawing.Color.AliceBlue
        Me.GridImport_Other.DisplayLayout.Override.RowAlternateAppearance = Appearance47
        Appearance25.BackColor = System.Drawing.Color.AliceBlue
        Appearance25.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridImport_Other.DisplayLayout.Override.RowSelectorAppearance = Appearance25
        Me.GridImport_Other.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport_Other.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridImport_Other.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.Black
        Me.GridImport_Other.DisplayLayout.Override.SelectedRowAppearance = Appearance26
        Me.GridImport_Other.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport_Other.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridImport_Other.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridImport_Other.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridImport_Other.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridImport_Other.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridImport_Other.Location = New System.Drawing.Point(0, 0)
        Me.GridImport_Other.Name = "GridImport_Other"
        Me.GridImport_Other.Size = New System.Drawing.Size(707, 372)
        Me.GridImport_Other.TabIndex = 3
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.GridImport_Return)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(707, 372)
        '
        'GridImport_Return
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.GridImport_Return.DisplayLayout.Appearance = Appearance2
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance61
        Me.GridImport_Return.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridImport_Return.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridImport_Return.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridImport_Return.DisplayLayout.GroupByBox.Hidden = True
        Me.GridImport_Return.DisplayLayout.InterBandSpacing = 10
        Me.GridImport_Return.DisplayLayout.MaxColScrollRegions = 1
        Me.GridImport_Return.DisplayLayout.MaxRowScrollRegions = 1
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridImport_Return.DisplayLayout.Override.ActiveCellAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.RoyalBlue
        Appearance49.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.White
        Me.GridImport_Return.DisplayLayout.Override.ActiveRowAppearance = Appearance49
        Me.GridImport_Return.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridImport_Return.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport_Return.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Me.GridImport_Return.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Me.GridImport_Return.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport_Return.DisplayLayout.Override.FilterCellAppearanceActive = Appearance50
        Me.GridImport_Return.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridImport_Return.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridImport_Return.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridImport_Return.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridImport_Return.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport_Return.DisplayLayout.Override.FilterRowAppearance = Appearance86
        Me.GridImport_Return.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.FontData.BoldAsString = "True"
        Appearance63.TextHAlignAsString = "Left"
        Appearance63.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridImport_Return.DisplayLayout.Override.HeaderAppearance = Appearance63
        Me.GridImport_Return.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance64.BackColor = System.Drawing.Color.AliceBlue
        Me.GridImport_Return.DisplayLayout.Override.RowAlternateAppearance = Appearance64
        Appearance65.BackColor = System.Drawing.Color.AliceBlue
        Appearance65.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridImport_Return.DisplayLayout.Override.RowSelectorAppearance = Appearance65
        Me.GridImport_Return.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport_Return.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridImport_Return.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance66.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance66.ForeColor = System.Drawing.Color.Black
        Me.GridImport_Return.DisplayLayout.Override.SelectedRowAppearance = Appearance66
        Me.GridImport_Return.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport_Return.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridImport_Return.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridImport_Return.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridImport_Return.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridImport_Return.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridImport_Return.Location = New System.Drawing.Point(0, 0)
        Me.GridImport_Return.Name = "GridImport_Return"
        Me.GridImport_Return.Size = New System.Drawing.Size(707, 372)
        Me.GridImport_Return.TabIndex = 3
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.GridOrder)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(707, 372)
        '
        'GridOrder
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.GridOrder.DisplayLayout.Appearance = Appearance4
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance96.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance96
        Me.GridOrder.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridOrder.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridOrder.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOrder.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOrder.DisplayLayout.InterBandSpacing = 10
        Me.GridOrder.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOrder.DisplayLayout.MaxRowScrollRegions = 1
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridOrder.DisplayLayout.Override.ActiveCellAppearance = Appearance67
        Appearance68.BackColor = System.Drawing.Color.RoyalBlue
        Appearance68.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.FontData.BoldAsString = "True"
        Appearance68.ForeColor = System.Drawing.Color.White
        Me.GridOrder.DisplayLayout.Override.ActiveRowAppearance = Appearance68
        Me.GridOrder.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridOrder.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance69.BackColor = System.Drawing.Color.Transparent
        Me.GridOrder.DisplayLayout.Override.CardAreaAppearance = Appearance69
        Me.GridOrder.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrder.DisplayLayout.Override.FilterCellAppearanceActive = Appearance5
        Me.GridOrder.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridOrder.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridOrder.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridOrder.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridOrder.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrder.DisplayLayout.Override.FilterRowAppearance = Appearance70
        Me.GridOrder.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.TextHAlignAsString = "Left"
        Appearance71.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridOrder.DisplayLayout.Override.HeaderAppearance = Appearance71
        Me.GridOrder.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance72.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOrder.DisplayLayout.Override.RowAlternateAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.Color.AliceBlue
        Appearance73.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOrder.DisplayLayout.Override.RowSelectorAppearance = Appearance73
        Me.GridOrder.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridOrder.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance74.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance74.ForeColor = System.Drawing.Color.Black
        Me.GridOrder.DisplayLayout.Override.SelectedRowAppearance = Appearance74
        Me.GridOrder.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridOrder.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOrder.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOrder.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrder.Location = New System.Drawing.Point(0, 0)
        Me.GridOrder.Name = "GridOrder"
        Me.GridOrder.Size = New System.Drawing.Size(707, 372)
        Me.GridOrder.TabIndex = 3
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.GridOrder_Other)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(707, 372)
        '
        'GridOrder_Other
        '
        Appearance75.BackColor = System.Drawing.Color.White
        Me.GridOrder_Other.DisplayLayout.Appearance = Appearance75
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance95.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance95
        Me.GridOrder_Other.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridOrder_Other.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridOrder_Other.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOrder_Other.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOrder_Other.DisplayLayout.InterBandSpacing = 10
        Me.GridOrder_Other.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOrder_Other.DisplayLayout.MaxRowScrollRegions = 1
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridOrder_Other.DisplayLayout.Override.ActiveCellAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.Color.RoyalBlue
        Appearance77.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.FontData.BoldAsString = "True"
        Appearance77.ForeColor = System.Drawing.Color.White
        Me.GridOrder_Other.DisplayLayout.Override.ActiveRowAppearance = Appearance77
        Me.GridOrder_Other.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridOrder_Other.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder_Other.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance78.BackColor = System.Drawing.Color.Transparent
        Me.GridOrder_Other.DisplayLayout.Override.CardAreaAppearance = Appearance78
        Me.GridOrder_Other.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrder_Other.DisplayLayout.Override.FilterCellAppearanceActive = Appearance79
        Me.GridOrder_Other.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridOrder_Other.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridOrder_Other.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridOrder_Other.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridOrder_Other.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrder_Other.DisplayLayout.Override.FilterRowAppearance = Appearance80
        Me.GridOrder_Other.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance81.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance81.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance81.FontData.BoldAsString = "True"
        Appearance81.TextHAlignAsString = "Left"
        Appearance81.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridOrder_Other.DisplayLayout.Override.HeaderAppearance = Appearance81
        Me.GridOrder_Other.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance82.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOrder_Other.DisplayLayout.Override.RowAlternateAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.Color.AliceBlue
        Appearance83.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOrder_Other.DisplayLayout.Override.RowSelectorAppearance = Appearance83
        Me.GridOrder_Other.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder_Other.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridOrder_Other.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance84.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.ForeColor = System.Drawing.Color.Black
        Me.GridOrder_Other.DisplayLayout.Override.SelectedRowAppearance = Appearance84
        Me.GridOrder_Other.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder_Other.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridOrder_Other.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOrder_Other.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOrder_Other.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOrder_Other.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrder_Other.Location = New System.Drawing.Point(0, 0)
        Me.GridOrder_Other.Name = "GridOrder_Other"
        Me.GridOrder_Other.Size = New System.Drawing.Size(707, 372)
        Me.GridOrder_Other.TabIndex = 3
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.GridOrder_Return)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(2, 25)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(707, 402)
        '
        'GridOrder_Return
        '
        Appearance85.BackColor = System.Drawing.Color.White
        Me.GridOrder_Return.DisplayLayout.Appearance = Appearance85
        UltraGridBand7.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand7.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance87.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand7.Override.RowAppearance = Appearance87
        Me.GridOrder_Return.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GridOrder_Return.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridOrder_Return.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOrder_Return.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOrder_Return.DisplayLayout.InterBandSpacing = 10
        Me.GridOrder_Return.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOrder_Return.DisplayLayout.MaxRowScrollRegions = 1
        Appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridOrder_Return.DisplayLayout.Override.ActiveCellAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.Color.RoyalBlue
        Appearance89.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance89.FontData.BoldAsString = "True"
        Appearance89.ForeColor = System.Drawing.Color.White
        Me.GridOrder_Return.DisplayLayout.Override.ActiveRowAppearance = Appearance89
        Me.GridOrder_Return.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridOrder_Return.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder_Return.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance90.BackColor = System.Drawing.Color.Transparent
        Me.GridOrder_Return.DisplayLayout.Override.CardAreaAppearance = Appearance90
        Me.GridOrder_Return.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrder_Return.DisplayLayout.Override.FilterCellAppearanceActive = Appearance91
        Me.GridOrder_Return.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridOrder_Return.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridOrder_Return.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.GridOrder_Return.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.GridOrder_Return.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrder_Return.DisplayLayout.Override.FilterRowAppearance = Appearance92
        Me.GridOrder_Return.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance93.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance93.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance93.FontData.BoldAsString = "True"
        Appearance93.TextHAlignAsString = "Left"
        Appearance93.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridOrder_Return.DisplayLayout.Override.HeaderAppearance = Appearance93
        Me.GridOrder_Return.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance94.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOrder_Return.DisplayLayout.Override.RowAlternateAppearance = Appearance94
        Appearance97.BackColor = System.Drawing.Color.AliceBlue
        Appearance97.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOrder_Return.DisplayLayout.Override.RowSelectorAppearance = Appearance97
        Me.GridOrder_Return.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder_Return.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridOrder_Return.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance98.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance98.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance98.ForeColor = System.Drawing.Color.Black
        Me.GridOrder_Return.DisplayLayout.Override.SelectedRowAppearance = Appearance98
        Me.GridOrder_Return.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder_Return.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridOrder_Return.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOrder_Return.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOrder_Return.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOrder_Return.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrder_Return.Location = New System.Drawing.Point(0, 0)
        Me.GridOrder_Return.Name = "GridOrder_Return"
        Me.GridOrder_Return.Size = New System.Drawing.Size(707, 402)
        Me.GridOrder_Return.TabIndex = 3
        '
        'UltraLabel1
        '
        Appearance99.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance99.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance99.FontData.BoldAsString = "True"
        Appearance99.FontData.SizeInPoints = 12.0!
        Appearance99.Image = My.Resources.Resources.CapNhapGiaHH
        Appearance99.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance99.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance99
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel1.Size = New System.Drawing.Size(711, 28)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Danh sách thông tin chưa gửi lên HQ"
        '
        'UltraLabel2
        '
        AppearanceGetHQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        AppearanceGetHQ.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        AppearanceGetHQ.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        AppearanceGetHQ.FontData.BoldAsString = "True"
        AppearanceGetHQ.FontData.SizeInPoints = 8.0!
        AppearanceGetHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        AppearanceGetHQ.TextHAlignAsString = "Left"
        AppearanceGetHQ.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = AppearanceGetHQ
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 457)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(711, 39)
        Me.UltraLabel2.TabIndex = 4
        '
        'TabHQ
        '
        Me.TabHQ.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabHQ.Controls.Add(Me.UltraTabPageControl1)
        Me.TabHQ.Controls.Add(Me.UltraTabPageControl2)
        Me.TabHQ.Controls.Add(Me.UltraTabPageControl3)
        Me.TabHQ.Controls.Add(Me.UltraTabPageControl4)
        Me.TabHQ.Controls.Add(Me.UltraTabPageControl5)
        Me.TabHQ.Controls.Add(Me.UltraTabPageControl6)
        Me.TabHQ.Controls.Add(Me.UltraTabPageControl7)
        Me.TabHQ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabHQ.Location = New System.Drawing.Point(0, 28)
        Me.TabHQ.Name = "TabHQ"
        Me.TabHQ.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabHQ.Size = New System.Drawing.Size(711, 429)
        Me.TabHQ.Style = CType(4, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabHQ.TabIndex = 5
        Me.TabHQ.TabPadding = New System.Drawing.Size(3, 3)
        UltraTab4.Key = "001"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Khách hàng"
        UltraTab5.Key = "002"
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Phiếu nhập"
        UltraTab6.Key = "003"
        UltraTab6.TabPage = Me.UltraTabPageControl3
        UltraTab6.Text = "Phiếu nhập khác"
        UltraTab7.Key = "004"
        UltraTab7.TabPage = Me.UltraTabPageControl4
        UltraTab7.Text = "Phiếu nhập hàng trả"
        UltraTab8.Key = "005"
        UltraTab8.TabPage = Me.UltraTabPageControl5
        UltraTab8.Text = "Phiếu xuất"
        UltraTab9.Key = "006"
        UltraTab9.TabPage = Me.UltraTabPageControl6
        UltraTab9.Text = "Phiếu xuất khác"
        UltraTab10.Key = "007"
        UltraTab10.TabPage = Me.UltraTabPageControl7
        UltraTab10.Text = "Phiếu xuất hàng trả"
        Me.TabHQ.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10})
        Me.TabHQ.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(707, 402)
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance17.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.Image = My.Resources.Resources.yes32x32_24_bit
        Me.btnSend.Appearance = Appearance17
        Me.btnSend.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnSend.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance15.BackColor = System.Drawing.Color.Yellow
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSend.HotTrackAppearance = Appearance15
        Me.btnSend.Location = New System.Drawing.Point(439, 463)
        Me.btnSend.Name = "btnSend"
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnSend.PressedAppearance = Appearance16
        Me.btnSend.Size = New System.Drawing.Size(146, 26)
        Me.btnSend.TabIndex = 6
        Me.btnSend.Text = "Gửi dữ liệu lên HQ"
        Me.btnSend.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSend.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkAll
        '
        Me.chkAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAll.AutoSize = True
        Me.chkAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.chkAll.Location = New System.Drawing.Point(12, 467)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(164, 17)
        Me.chkAll.TabIndex = 7
        Me.chkAll.Text = "Gửi lại dữ liệu Tab đang chọn"
        Me.chkAll.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.Image = My.Resources.Resources.exit_child
        Me.btnExit.Appearance = Appearance13
        Me.btnExit.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance14.BackColor = System.Drawing.Color.Yellow
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnExit.HotTrackAppearance = Appearance14
        Me.btnExit.Location = New System.Drawing.Point(594, 463)
        Me.btnExit.Name = "btnExit"
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnExit.PressedAppearance = Appearance60
        Me.btnExit.Size = New System.Drawing.Size(105, 26)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "Thoát (Esc)"
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmList_HQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(711, 496)
        Me.Controls.Add(Me.chkAll)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.TabHQ)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmList_HQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TormeNix.trade"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GridImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GridImport_Other, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.GridImport_Return, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.GridOrder_Other, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.GridOrder_Return, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabHQ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHQ.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabHQ As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnSend As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridImport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridImport_Other As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridImport_Return As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridOrder As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridOrder_Other As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridOrder_Return As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents GridObject As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
End Class
