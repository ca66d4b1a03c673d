<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBaocaochitietNgay
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.GridOrder = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton()
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GridIncome = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GridImport = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GridOutcome = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GridQuitien = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.GridIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOutcome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridQuitien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 14.0!
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1084, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Báo cáo chi tiết ngày"
        '
        'GridOrder
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.GridOrder.DisplayLayout.Appearance = Appearance2
        Me.GridOrder.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance3
        Me.GridOrder.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridOrder.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOrder.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOrder.DisplayLayout.InterBandSpacing = 10
        Me.GridOrder.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOrder.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridOrder.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.RoyalBlue
        Appearance5.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.GridOrder.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.GridOrder.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridOrder.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.GridOrder.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.GridOrder.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridOrder.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridOrder.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridOrder.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrder.DisplayLayout.Override.FilterRowAppearance = Appearance7
        Me.GridOrder.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance8.BackColor = System.Drawing.Color.AliceBlue
        Appearance8.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridOrder.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.GridOrder.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance9.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOrder.DisplayLayout.Override.RowAlternateAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.AliceBlue
        Appearance10.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOrder.DisplayLayout.Override.RowSelectorAppearance = Appearance10
        Me.GridOrder.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOrder.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridOrder.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.GridOrder.DisplayLayout.Override.SelectedRowAppearance = Appearance11
        Me.GridOrder.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridOrder.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridOrder.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOrder.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOrder.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrder.Location = New System.Drawing.Point(3, 3)
        Me.GridOrder.Name = "GridOrder"
        Me.GridOrder.Size = New System.Drawing.Size(1070, 520)
        Me.GridOrder.TabIndex = 9
        '
        'UltraGroupBox4
        '
        Appearance12.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance12
        Me.UltraGroupBox4.Controls.Add(Me.bntPrint)
        Me.UltraGroupBox4.Controls.Add(Me.bntRefresh)
        Me.UltraGroupBox4.Controls.Add(Me.dtTo)
        Me.UltraGroupBox4.Controls.Add(Me.Label2)
        Me.UltraGroupBox4.Controls.Add(Me.Label1)
        Me.UltraGroupBox4.Controls.Add(Me.dtFrom)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(1084, 56)
        Me.UltraGroupBox4.TabIndex = 0
        Me.UltraGroupBox4.Text = "Chọn điều kiện xem thống kê"
        '
        'bntPrint
        '
        Appearance13.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance13
        Me.bntPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance14.BackColor = System.Drawing.Color.Yellow
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntPrint.HotTrackAppearance = Appearance14
        Me.bntPrint.Location = New System.Drawing.Point(576, 17)
        Me.bntPrint.Name = "bntPrint"
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntPrint.PressedAppearance = Appearance15
        Me.bntPrint.Size = New System.Drawing.Size(126, 25)
        Me.bntPrint.TabIndex = 24
        Me.bntPrint.Text = "Export (Ctr_P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntRefresh
        '
        Appearance16.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance16.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Me.bntRefresh.Appearance = Appearance16
        Me.bntRefresh.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance17.BackColor = System.Drawing.Color.Yellow
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntRefresh.HotTrackAppearance = Appearance17
        Me.bntRefresh.Location = New System.Drawing.Point(434, 17)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntRefresh.PressedAppearance = Appearance18
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 23
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(271, 20)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(124, 21)
        Me.dtTo.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(211, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Đến ngày"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Từ ngày"
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(76, 21)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(117, 21)
        Me.dtFrom.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraGroupBox4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1084, 56)
        Me.Panel1.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 79)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1084, 552)
        Me.TabControl1.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GridOrder)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1076, 526)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Danh sách phiếu bán hàng"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GridIncome)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1076, 526)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Danh sách phiếu thu"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GridImport)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1076, 526)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Danh sách phiếu nhập"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GridOutcome)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1076, 526)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Danh sách phiếu chi"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GridQuitien)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1076, 526)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Quĩ tiền tệ"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GridIncome
        '
        Appearance19.BackColor = System.Drawing.Color.White
        Me.GridIncome.DisplayLayout.Appearance = Appearance19
        Me.GridIncome.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance20
        Me.GridIncome.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridIncome.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridIncome.DisplayLayout.GroupByBox.Hidden = True
        Me.GridIncome.DisplayLayout.InterBandSpacing = 10
        Me.GridIncome.DisplayLayout.MaxColScrollRegions = 1
        Me.GridIncome.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridIncome.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.RoyalBlue
        Appearance22.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.White
        Me.GridIncome.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.GridIncome.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridIncome.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridIncome.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.GridIncome.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Me.GridIncome.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridIncome.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridIncome.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridIncome.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridIncome.DisplayLayout.Override.FilterRowAppearance = Appearance24
        Me.GridIncome.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance25.BackColor = System.Drawing.Color.AliceBlue
        Appearance25.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridIncome.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.GridIncome.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance26.BackColor = System.Drawing.Color.AliceBlue
        Me.GridIncome.DisplayLayout.Override.RowAlternateAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.AliceBlue
        Appearance27.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridIncome.DisplayLayout.Override.RowSelectorAppearance = Appearance27
        Me.GridIncome.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridIncome.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridIncome.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.ForeColor = System.Drawing.Color.Black
        Me.GridIncome.DisplayLayout.Override.SelectedRowAppearance = Appearance28
        Me.GridIncome.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridIncome.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridIncome.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridIncome.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridIncome.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridIncome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridIncome.Location = New System.Drawing.Point(3, 3)
        Me.GridIncome.Name = "GridIncome"
        Me.GridIncome.Size = New System.Drawing.Size(1070, 520)
        Me.GridIncome.TabIndex = 10
        '
        'GridImport
        '
        Appearance29.BackColor = System.Drawing.Color.White
        Me.GridImport.DisplayLayout.Appearance = Appearance29
        Me.GridImport.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance30.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance30
        Me.GridImport.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridImport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridImport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridImport.DisplayLayout.InterBandSpacing = 10
        Me.GridImport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridImport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridImport.DisplayLayout.Override.ActiveCellAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.RoyalBlue
        Appearance32.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.White
        Me.GridImport.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.GridImport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridImport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Me.GridImport.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Me.GridImport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridImport.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridImport.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridImport.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport.DisplayLayout.Override.FilterRowAppearance = Appearance34
        Me.GridImport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance35.BackColor = System.Drawing.Color.AliceBlue
        Appearance35.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridImport.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.GridImport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance36.BackColor = System.Drawing.Color.AliceBlue
        Me.GridImport.DisplayLayout.Override.RowAlternateAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.AliceBlue
        Appearance37.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridImport.DisplayLayout.Override.RowSelectorAppearance = Appearance37
        Me.GridImport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridImport.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridImport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.ForeColor = System.Drawing.Color.Black
        Me.GridImport.DisplayLayout.Override.SelectedRowAppearance = Appearance38
        Me.GridImport.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridImport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridImport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridImport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridImport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridImport.Location = New System.Drawing.Point(0, 0)
        Me.GridImport.Name = "GridImport"
        Me.GridImport.Size = New System.Drawing.Size(1076, 526)
        Me.GridImport.TabIndex = 10
        '
        'GridOutcome
        '
        Appearance39.BackColor = System.Drawing.Color.White
        Me.GridOutcome.DisplayLayout.Appearance = Appearance39
        Me.GridOutcome.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance40
        Me.GridOutcome.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridOutcome.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOutcome.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOutcome.DisplayLayout.InterBandSpacing = 10
        Me.GridOutcome.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOutcome.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridOutcome.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.RoyalBlue
        Appearance42.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.White
        Me.GridOutcome.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.GridOutcome.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOutcome.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridOutcome.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Me.GridOutcome.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Me.GridOutcome.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridOutcome.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridOutcome.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridOutcome.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOutcome.DisplayLayout.Override.FilterRowAppearance = Appearance44
        Me.GridOutcome.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance45.BackColor = System.Drawing.Color.AliceBlue
        Appearance45.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridOutcome.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.GridOutcome.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance46.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOutcome.DisplayLayout.Override.RowAlternateAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.AliceBlue
        Appearance47.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOutcome.DisplayLayout.Override.RowSelectorAppearance = Appearance47
        Me.GridOutcome.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridOutcome.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridOutcome.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.GridOutcome.DisplayLayout.Override.SelectedRowAppearance = Appearance48
        Me.GridOutcome.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridOutcome.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridOutcome.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOutcome.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOutcome.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOutcome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOutcome.Location = New System.Drawing.Point(0, 0)
        Me.GridOutcome.Name = "GridOutcome"
        Me.GridOutcome.Size = New System.Drawing.Size(1076, 526)
        Me.GridOutcome.TabIndex = 10
        '
        'GridQuitien
        '
        Appearance49.BackColor = System.Drawing.Color.White
        Me.GridQuitien.DisplayLayout.Appearance = Appearance49
        Me.GridQuitien.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance50
        Me.GridQuitien.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridQuitien.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridQuitien.DisplayLayout.GroupByBox.Hidden = True
        Me.GridQuitien.DisplayLayout.InterBandSpacing = 10
        Me.GridQuitien.DisplayLayout.MaxColScrollRegions = 1
        Me.GridQuitien.DisplayLayout.MaxRowScrollRegions = 1
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridQuitien.DisplayLayout.Override.ActiveCellAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.RoyalBlue
        Appearance52.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.White
        Me.GridQuitien.DisplayLayout.Override.ActiveRowAppearance = Appearance52
        Me.GridQuitien.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridQuitien.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridQuitien.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.Color.Transparent
        Me.GridQuitien.DisplayLayout.Override.CardAreaAppearance = Appearance53
        Me.GridQuitien.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridQuitien.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridQuitien.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridQuitien.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridQuitien.DisplayLayout.Override.FilterRowAppearance = Appearance54
        Me.GridQuitien.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance55.BackColor = System.Drawing.Color.AliceBlue
        Appearance55.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.TextHAlignAsString = "Left"
        Appearance55.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridQuitien.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.GridQuitien.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance56.BackColor = System.Drawing.Color.AliceBlue
        Me.GridQuitien.DisplayLayout.Override.RowAlternateAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.Color.AliceBlue
        Appearance57.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridQuitien.DisplayLayout.Override.RowSelectorAppearance = Appearance57
        Me.GridQuitien.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridQuitien.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridQuitien.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.ForeColor = System.Drawing.Color.Black
        Me.GridQuitien.DisplayLayout.Override.SelectedRowAppearance = Appearance58
        Me.GridQuitien.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridQuitien.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridQuitien.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridQuitien.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridQuitien.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridQuitien.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridQuitien.Location = New System.Drawing.Point(0, 0)
        Me.GridQuitien.Name = "GridQuitien"
        Me.GridQuitien.Size = New System.Drawing.Size(1076, 526)
        Me.GridQuitien.TabIndex = 10
        '
        'frmBaocaochitietNgay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1084, 631)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBaocaochitietNgay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.Net"
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        CType(Me.GridIncome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOutcome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridQuitien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridOrder As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GridIncome As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridImport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridOutcome As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridQuitien As Infragistics.Win.UltraWinGrid.UltraGrid
#End Region
End Class
