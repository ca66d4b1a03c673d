Imports Pelvato.Control
Imports NewDB
Imports ChuongTrinh.ChucNang
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports NJFLib.Controls

Partial Public Class frmSMS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSMS))
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridInfo = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnDelete = New Infragistics.Win.Misc.UltraButton()
        Me.bntApplySelect = New Infragistics.Win.Misc.UltraButton()
        Me.bntSend = New Infragistics.Win.Misc.UltraButton()
        Me.bntApplyAll = New Infragistics.Win.Misc.UltraButton()
        Me.cboList = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CollapsibleSplitter1 = New NJFLib.Controls.CollapsibleSplitter()
        Me.GroupObject = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.bntSelectObj = New Infragistics.Win.Misc.UltraButton()
        Me.chkAllObject = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboTypeObject = New System.Windows.Forms.ComboBox()
        Me.cboGroupObj = New System.Windows.Forms.ComboBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridSendSMS = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bntDelHistory = New Infragistics.Win.Misc.UltraButton()
        Me.bntRefreshList = New Infragistics.Win.Misc.UltraButton()
        Me.ChAll = New System.Windows.Forms.CheckBox()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridFormSMS = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LinkMoney = New System.Windows.Forms.LinkLabel()
        Me.LinkChangePass = New System.Windows.Forms.LinkLabel()
        Me.GroupChangePass = New System.Windows.Forms.GroupBox()
        Me.btnChangePass = New Infragistics.Win.Misc.UltraButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtRePass = New System.Windows.Forms.TextBox()
        Me.txtPassNew = New System.Windows.Forms.TextBox()
        Me.txtPassOld = New System.Windows.Forms.TextBox()
        Me.bntSAVEConfig = New Infragistics.Win.Misc.UltraButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.bntCheckAccount = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUID = New System.Windows.Forms.TextBox()
        Me.txtSMSName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPIN = New System.Windows.Forms.TextBox()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me.TabInfo = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.GridInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.GroupObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupObject.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GridSendSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GridFormSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.GroupChangePass.SuspendLayout()
        CType(Me.TabInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.CollapsibleSplitter1)
        Me.UltraTabPageControl1.Controls.Add(Me.GroupObject)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(864, 480)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.GridInfo)
        Me.UltraGroupBox1.Controls.Add(Me.Panel3)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(308, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(556, 480)
        Me.UltraGroupBox1.TabIndex = 37
        Me.UltraGroupBox1.Text = "Thông tin tin nhắn"
        '
        'GridInfo
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.GridInfo.DisplayLayout.Appearance = Appearance1
        Me.GridInfo.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance2
        Me.GridInfo.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridInfo.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridInfo.DisplayLayout.GroupByBox.Hidden = True
        Me.GridInfo.DisplayLayout.InterBandSpacing = 10
        Me.GridInfo.DisplayLayout.MaxColScrollRegions = 1
        Me.GridInfo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridInfo.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.RoyalBlue
        Appearance4.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.GridInfo.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.GridInfo.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridInfo.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridInfo.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridInfo.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.GridInfo.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Me.GridInfo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridInfo.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridInfo.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridInfo.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridInfo.DisplayLayout.Override.FilterRowAppearance = Appearance6
        Me.GridInfo.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance7.BackColor = System.Drawing.Color.AliceBlue
        Appearance7.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridInfo.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.GridInfo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance8.BackColor = System.Drawing.Color.AliceBlue
        Me.GridInfo.DisplayLayout.Override.RowAlternateAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.AliceBlue
        Appearance9.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridInfo.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Me.GridInfo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridInfo.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridInfo.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.GridInfo.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.GridInfo.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridInfo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridInfo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridInfo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridInfo.Location = New System.Drawing.Point(3, 88)
        Me.GridInfo.Name = "GridInfo"
        Me.GridInfo.Size = New System.Drawing.Size(550, 389)
        Me.GridInfo.TabIndex = 41
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.btnDelete)
        Me.Panel3.Controls.Add(Me.bntApplySelect)
        Me.Panel3.Controls.Add(Me.bntSend)
        Me.Panel3.Controls.Add(Me.bntApplyAll)
        Me.Panel3.Controls.Add(Me.cboList)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(550, 72)
        Me.Panel3.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(402, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btnDelete
        '
        Appearance11.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance11.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.Image = My.Resources.delete1
        Me.btnDelete.Appearance = Appearance11
        Me.btnDelete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance12.BackColor = System.Drawing.Color.Yellow
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnDelete.HotTrackAppearance = Appearance12
        Me.btnDelete.Location = New System.Drawing.Point(451, 37)
        Me.btnDelete.Name = "btnDelete"
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnDelete.PressedAppearance = Appearance13
        Me.btnDelete.Size = New System.Drawing.Size(86, 30)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Xóa"
        Me.btnDelete.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDelete.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntApplySelect
        '
        Appearance14.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance14.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.Image = My.Resources.Danh_Muc2
        Me.bntApplySelect.Appearance = Appearance14
        Me.bntApplySelect.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntApplySelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance15.BackColor = System.Drawing.Color.Yellow
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntApplySelect.HotTrackAppearance = Appearance15
        Me.bntApplySelect.Location = New System.Drawing.Point(198, 36)
        Me.bntApplySelect.Name = "bntApplySelect"
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntApplySelect.PressedAppearance = Appearance16
        Me.bntApplySelect.Size = New System.Drawing.Size(183, 23)
        Me.bntApplySelect.TabIndex = 4
        Me.bntApplySelect.Text = "Áp dụng dòng đang chọn"
        Me.bntApplySelect.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntApplySelect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntSend
        '
        Appearance17.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance17.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.Image = My.Resources.ExportFile
        Me.bntSend.Appearance = Appearance17
        Me.bntSend.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntSend.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance18.BackColor = System.Drawing.Color.Yellow
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntSend.HotTrackAppearance = Appearance18
        Me.bntSend.Location = New System.Drawing.Point(451, 4)
        Me.bntSend.Name = "bntSend"
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntSend.PressedAppearance = Appearance19
        Me.bntSend.Size = New System.Drawing.Size(86, 30)
        Me.bntSend.TabIndex = 4
        Me.bntSend.Text = "Gửi"
        Me.bntSend.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSend.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntApplyAll
        '
        Appearance20.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance20.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.Image = My.Resources.table_sql_check
        Me.bntApplyAll.Appearance = Appearance20
        Me.bntApplyAll.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntApplyAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance21.BackColor = System.Drawing.Color.Yellow
        Appearance21.BackColor2 = System.Drawing.Color.White
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntApplyAll.HotTrackAppearance = Appearance21
        Me.bntApplyAll.Location = New System.Drawing.Point(76, 36)
        Me.bntApplyAll.Name = "bntApplyAll"
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntApplyAll.PressedAppearance = Appearance22
        Me.bntApplyAll.Size = New System.Drawing.Size(116, 23)
        Me.bntApplyAll.TabIndex = 4
        Me.bntApplyAll.Text = "Áp dụng tất cả"
        Me.bntApplyAll.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntApplyAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboList
        '
        Me.cboList.FormattingEnabled = True
        Me.cboList.Location = New System.Drawing.Point(76, 9)
        Me.cboList.Name = "cboList"
        Me.cboList.Size = New System.Drawing.Size(305, 21)
        Me.cboList.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Mẫu tin"
        '
        'CollapsibleSplitter1
        '
        Me.CollapsibleSplitter1.AnimationDelay = 20
        Me.CollapsibleSplitter1.AnimationStep = 20
        Me.CollapsibleSplitter1.BackColor = System.Drawing.Color.AliceBlue
        Me.CollapsibleSplitter1.BorderStyle3D = System.Windows.Forms.Border3DStyle.Flat
        Me.CollapsibleSplitter1.ControlToHide = Me.GroupObject
        Me.CollapsibleSplitter1.ExpandParentForm = False
        Me.CollapsibleSplitter1.Location = New System.Drawing.Point(300, 0)
        Me.CollapsibleSplitter1.Name = "CollapsibleSplitter1"
        Me.CollapsibleSplitter1.TabIndex = 36
        Me.CollapsibleSplitter1.TabStop = False
        Me.CollapsibleSplitter1.UseAnimations = False
        Me.CollapsibleSplitter1.VisualStyle = NJFLib.Controls.VisualStyles.Mozilla
        '
        'GroupObject
        '
        Me.GroupObject.Controls.Add(Me.Grid)
        Me.GroupObject.Controls.Add(Me.Panel2)
        Me.GroupObject.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupObject.Location = New System.Drawing.Point(0, 0)
        Me.GroupObject.Name = "GroupObject"
        Me.GroupObject.Size = New System.Drawing.Size(300, 480)
        Me.GroupObject.TabIndex = 0
        Me.GroupObject.Text = "Thông tin đối tượng"
        '
        'Grid
        '
        Appearance23.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance23
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance24
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.RoyalBlue
        Appearance26.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance26
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance28
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance29.BackColor = System.Drawing.Color.AliceBlue
        Appearance29.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance30.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.AliceBlue
        Appearance31.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance31
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance32
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(3, 111)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(294, 366)
        Me.Grid.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.bntSelectObj)
        Me.Panel2.Controls.Add(Me.chkAllObject)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.cboTypeObject)
        Me.Panel2.Controls.Add(Me.cboGroupObj)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(294, 95)
        Me.Panel2.TabIndex = 42
        '
        'bntSelectObj
        '
        Appearance33.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance33.BackColor2 = System.Drawing.Color.White
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance33.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.Black
        Appearance33.Image = My.Resources.down
        Me.bntSelectObj.Appearance = Appearance33
        Me.bntSelectObj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntSelectObj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance34.BackColor = System.Drawing.Color.Yellow
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntSelectObj.HotTrackAppearance = Appearance34
        Me.bntSelectObj.Location = New System.Drawing.Point(100, 58)
        Me.bntSelectObj.Name = "bntSelectObj"
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntSelectObj.PressedAppearance = Appearance35
        Me.bntSelectObj.Size = New System.Drawing.Size(88, 26)
        Me.bntSelectObj.TabIndex = 5
        Me.bntSelectObj.Text = "Chọn"
        Me.bntSelectObj.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSelectObj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkAllObject
        '
        Me.chkAllObject.AutoSize = True
        Me.chkAllObject.Location = New System.Drawing.Point(10, 64)
        Me.chkAllObject.Name = "chkAllObject"
        Me.chkAllObject.Size = New System.Drawing.Size(81, 17)
        Me.chkAllObject.TabIndex = 4
        Me.chkAllObject.Text = "Chọn tất cả"
        Me.chkAllObject.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Loại đối tượng"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Nhóm đối tượng"
        '
        'cboTypeObject
        '
        Me.cboTypeObject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeObject.FormattingEnabled = True
        Me.cboTypeObject.Items.AddRange(New Object() {"Khách hàng", "Nhà cung cấp", "Người liên hệ", "Nhân viên"})
        Me.cboTypeObject.Location = New System.Drawing.Point(100, 3)
        Me.cboTypeObject.Name = "cboTypeObject"
        Me.cboTypeObject.Size = New System.Drawing.Size(136, 21)
        Me.cboTypeObject.TabIndex = 2
        '
        'cboGroupObj
        '
        Me.cboGroupObj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupObj.FormattingEnabled = True
        Me.cboGroupObj.Location = New System.Drawing.Point(100, 29)
        Me.cboGroupObj.Name = "cboGroupObj"
        Me.cboGroupObj.Size = New System.Drawing.Size(173, 21)
        Me.cboGroupObj.TabIndex = 2
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridSendSMS)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(864, 480)
        '
        'GridSendSMS
        '
        Appearance36.BackColor = System.Drawing.Color.White
        Me.GridSendSMS.DisplayLayout.Appearance = Appearance36
        Me.GridSendSMS.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance37
        Me.GridSendSMS.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridSendSMS.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridSendSMS.DisplayLayout.GroupByBox.Hidden = True
        Me.GridSendSMS.DisplayLayout.InterBandSpacing = 10
        Me.GridSendSMS.DisplayLayout.MaxColScrollRegions = 1
        Me.GridSendSMS.DisplayLayout.MaxRowScrollRegions = 1
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridSendSMS.DisplayLayout.Override.ActiveCellAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.RoyalBlue
        Appearance39.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.White
        Me.GridSendSMS.DisplayLayout.Override.ActiveRowAppearance = Appearance39
        Me.GridSendSMS.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GridSendSMS.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridSendSMS.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridSendSMS.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Me.GridSendSMS.DisplayLayout.Override.CardAreaAppearance = Appearance40
        Me.GridSendSMS.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridSendSMS.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridSendSMS.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridSendSMS.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridSendSMS.DisplayLayout.Override.FilterRowAppearance = Appearance41
        Me.GridSendSMS.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance42.BackColor = System.Drawing.Color.AliceBlue
        Appearance42.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridSendSMS.DisplayLayout.Override.HeaderAppearance = Appearance42
        Me.GridSendSMS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance43.BackColor = System.Drawing.Color.AliceBlue
        Me.GridSendSMS.DisplayLayout.Override.RowAlternateAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.AliceBlue
        Appearance44.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridSendSMS.DisplayLayout.Override.RowSelectorAppearance = Appearance44
        Me.GridSendSMS.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridSendSMS.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridSendSMS.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.ForeColor = System.Drawing.Color.Black
        Me.GridSendSMS.DisplayLayout.Override.SelectedRowAppearance = Appearance45
        Me.GridSendSMS.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridSendSMS.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridSendSMS.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridSendSMS.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridSendSMS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSendSMS.Location = New System.Drawing.Point(0, 40)
        Me.GridSendSMS.Name = "GridSendSMS"
        Me.GridSendSMS.Size = New System.Drawing.Size(864, 440)
        Me.GridSendSMS.TabIndex = 45
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.bntDelHistory)
        Me.Panel1.Controls.Add(Me.bntRefreshList)
        Me.Panel1.Controls.Add(Me.ChAll)
        Me.Panel1.Controls.Add(Me.dtTo)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.dtFrom)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 40)
        Me.Panel1.TabIndex = 44
        '
        'bntDelHistory
        '
        Appearance46.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance46.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.ForeColor = System.Drawing.Color.Black
        Appearance46.Image = My.Resources.exit_child
        Me.bntDelHistory.Appearance = Appearance46
        Me.bntDelHistory.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntDelHistory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance47.BackColor = System.Drawing.Color.Yellow
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntDelHistory.HotTrackAppearance = Appearance47
        Me.bntDelHistory.Location = New System.Drawing.Point(535, 8)
        Me.bntDelHistory.Name = "bntDelHistory"
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntDelHistory.PressedAppearance = Appearance48
        Me.bntDelHistory.Size = New System.Drawing.Size(87, 23)
        Me.bntDelHistory.TabIndex = 7
        Me.bntDelHistory.Text = "Xóa"
        Me.bntDelHistory.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntDelHistory.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntRefreshList
        '
        Appearance49.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance49.BackColor2 = System.Drawing.Color.White
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance49.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.Black
        Appearance49.Image = My.Resources.refresh
        Me.bntRefreshList.Appearance = Appearance49
        Me.bntRefreshList.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntRefreshList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance50.BackColor = System.Drawing.Color.Yellow
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntRefreshList.HotTrackAppearance = Appearance50
        Me.bntRefreshList.Location = New System.Drawing.Point(442, 8)
        Me.bntRefreshList.Name = "bntRefreshList"
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.White
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntRefreshList.PressedAppearance = Appearance51
        Me.bntRefreshList.Size = New System.Drawing.Size(87, 23)
        Me.bntRefreshList.TabIndex = 7
        Me.bntRefreshList.Text = "Refresh"
        Me.bntRefreshList.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefreshList.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChAll
        '
        Me.ChAll.AutoSize = True
        Me.ChAll.Location = New System.Drawing.Point(367, 12)
        Me.ChAll.Name = "ChAll"
        Me.ChAll.Size = New System.Drawing.Size(57, 17)
        Me.ChAll.TabIndex = 4
        Me.ChAll.Text = "Tất cả"
        Me.ChAll.UseVisualStyleBackColor = True
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(246, 10)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(101, 20)
        Me.dtTo.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(185, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Đến ngày"
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(66, 10)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(101, 20)
        Me.dtFrom.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Từ ngày"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GridFormSMS)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(864, 480)
        '
        'GridFormSMS
        '
        Appearance52.BackColor = System.Drawing.Color.White
        Me.GridFormSMS.DisplayLayout.Appearance = Appearance52
        Me.GridFormSMS.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance53.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance53
        Me.GridFormSMS.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridFormSMS.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridFormSMS.DisplayLayout.GroupByBox.Hidden = True
        Me.GridFormSMS.DisplayLayout.InterBandSpacing = 10
        Me.GridFormSMS.DisplayLayout.MaxColScrollRegions = 1
        Me.GridFormSMS.DisplayLayout.MaxRowScrollRegions = 1
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridFormSMS.DisplayLayout.Override.ActiveCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.Color.RoyalBlue
        Appearance55.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.White
        Me.GridFormSMS.DisplayLayout.Override.ActiveRowAppearance = Appearance55
        Me.GridFormSMS.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridFormSMS.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridFormSMS.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridFormSMS.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Me.GridFormSMS.DisplayLayout.Override.CardAreaAppearance = Appearance56
        Me.GridFormSMS.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridFormSMS.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridFormSMS.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridFormSMS.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridFormSMS.DisplayLayout.Override.FilterRowAppearance = Appearance57
        Me.GridFormSMS.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance58.BackColor = System.Drawing.Color.AliceBlue
        Appearance58.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridFormSMS.DisplayLayout.Override.HeaderAppearance = Appearance58
        Me.GridFormSMS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance59.BackColor = System.Drawing.Color.AliceBlue
        Me.GridFormSMS.DisplayLayout.Override.RowAlternateAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.Color.AliceBlue
        Appearance60.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridFormSMS.DisplayLayout.Override.RowSelectorAppearance = Appearance60
        Me.GridFormSMS.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridFormSMS.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridFormSMS.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.ForeColor = System.Drawing.Color.Black
        Me.GridFormSMS.DisplayLayout.Override.SelectedRowAppearance = Appearance61
        Me.GridFormSMS.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridFormSMS.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridFormSMS.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridFormSMS.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridFormSMS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFormSMS.Location = New System.Drawing.Point(0, 0)
        Me.GridFormSMS.Name = "GridFormSMS"
        Me.GridFormSMS.Size = New System.Drawing.Size(864, 480)
        Me.GridFormSMS.TabIndex = 41
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.LinkMoney)
        Me.UltraTabPageControl4.Controls.Add(Me.LinkChangePass)
        Me.UltraTabPageControl4.Controls.Add(Me.GroupChangePass)
        Me.UltraTabPageControl4.Controls.Add(Me.bntSAVEConfig)
        Me.UltraTabPageControl4.Controls.Add(Me.Label10)
        Me.UltraTabPageControl4.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl4.Controls.Add(Me.bntCheckAccount)
        Me.UltraTabPageControl4.Controls.Add(Me.Label1)
        Me.UltraTabPageControl4.Controls.Add(Me.Label2)
        Me.UltraTabPageControl4.Controls.Add(Me.txtUID)
        Me.UltraTabPageControl4.Controls.Add(Me.txtSMSName)
        Me.UltraTabPageControl4.Controls.Add(Me.Label3)
        Me.UltraTabPageControl4.Controls.Add(Me.Label5)
        Me.UltraTabPageControl4.Controls.Add(Me.txtPIN)
        Me.UltraTabPageControl4.Controls.Add(Me.cboType)
        Me.UltraTabPageControl4.Controls.Add(Me.Label4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(864, 480)
        '
        'LinkMoney
        '
        Me.LinkMoney.AutoSize = True
        Me.LinkMoney.BackColor = System.Drawing.Color.Transparent
        Me.LinkMoney.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkMoney.Location = New System.Drawing.Point(16, 233)
        Me.LinkMoney.Name = "LinkMoney"
        Me.LinkMoney.Size = New System.Drawing.Size(92, 13)
        Me.LinkMoney.TabIndex = 10
        Me.LinkMoney.TabStop = True
        Me.LinkMoney.Text = "Số tiền hiện tại : 0"
        '
        'LinkChangePass
        '
        Me.LinkChangePass.AutoSize = True
        Me.LinkChangePass.Location = New System.Drawing.Point(301, 79)
        Me.LinkChangePass.Name = "LinkChangePass"
        Me.LinkChangePass.Size = New System.Drawing.Size(96, 13)
        Me.LinkChangePass.TabIndex = 10
        Me.LinkChangePass.TabStop = True
        Me.LinkChangePass.Text = "Thay đổi mật khẩu"
        '
        'GroupChangePass
        '
        Me.GroupChangePass.BackColor = System.Drawing.Color.Transparent
        Me.GroupChangePass.Controls.Add(Me.btnChangePass)
        Me.GroupChangePass.Controls.Add(Me.Label15)
        Me.GroupChangePass.Controls.Add(Me.Label14)
        Me.GroupChangePass.Controls.Add(Me.Label13)
        Me.GroupChangePass.Controls.Add(Me.txtRePass)
        Me.GroupChangePass.Controls.Add(Me.txtPassNew)
        Me.GroupChangePass.Controls.Add(Me.txtPassOld)
        Me.GroupChangePass.Location = New System.Drawing.Point(413, 48)
        Me.GroupChangePass.Name = "GroupChangePass"
        Me.GroupChangePass.Size = New System.Drawing.Size(255, 122)
        Me.GroupChangePass.TabIndex = 11
        Me.GroupChangePass.TabStop = False
        Me.GroupChangePass.Text = "Thay đổi Mật khẩu"
        Me.GroupChangePass.Visible = False
        '
        'btnChangePass
        '
        Appearance62.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance62.BackColor2 = System.Drawing.Color.White
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance62.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.Black
        Appearance62.Image = My.Resources.CapNhapGiaHH
        Me.btnChangePass.Appearance = Appearance62
        Me.btnChangePass.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnChangePass.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance63.BackColor = System.Drawing.Color.Yellow
        Appearance63.BackColor2 = System.Drawing.Color.White
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.btnChangePass.HotTrackAppearance = Appearance63
        Me.btnChangePass.Location = New System.Drawing.Point(103, 89)
        Me.btnChangePass.Name = "btnChangePass"
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance64.BackColor2 = System.Drawing.Color.White
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnChangePass.PressedAppearance = Appearance64
        Me.btnChangePass.Size = New System.Drawing.Size(87, 23)
        Me.btnChangePass.TabIndex = 6
        Me.btnChangePass.Text = "Thay đổi"
        Me.btnChangePass.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnChangePass.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Nhập lại mật khẩu"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Mật khẩu mới"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Mật khẩu cũ"
        '
        'txtRePass
        '
        Me.txtRePass.Location = New System.Drawing.Point(103, 65)
        Me.txtRePass.Name = "txtRePass"
        Me.txtRePass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRePass.Size = New System.Drawing.Size(143, 20)
        Me.txtRePass.TabIndex = 5
        '
        'txtPassNew
        '
        Me.txtPassNew.Location = New System.Drawing.Point(103, 44)
        Me.txtPassNew.Name = "txtPassNew"
        Me.txtPassNew.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassNew.Size = New System.Drawing.Size(143, 20)
        Me.txtPassNew.TabIndex = 3
        '
        'txtPassOld
        '
        Me.txtPassOld.Location = New System.Drawing.Point(103, 21)
        Me.txtPassOld.Name = "txtPassOld"
        Me.txtPassOld.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassOld.Size = New System.Drawing.Size(143, 20)
        Me.txtPassOld.TabIndex = 1
        '
        'bntSAVEConfig
        '
        Appearance65.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance65.BackColor2 = System.Drawing.Color.White
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance65.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance65.FontData.BoldAsString = "True"
        Appearance65.ForeColor = System.Drawing.Color.Black
        Appearance65.Image = My.Resources.disk_yellow
        Me.bntSAVEConfig.Appearance = Appearance65
        Me.bntSAVEConfig.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntSAVEConfig.Enabled = False
        Me.bntSAVEConfig.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance66.BackColor = System.Drawing.Color.Yellow
        Appearance66.BackColor2 = System.Drawing.Color.White
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntSAVEConfig.HotTrackAppearance = Appearance66
        Me.bntSAVEConfig.Location = New System.Drawing.Point(140, 146)
        Me.bntSAVEConfig.Name = "bntSAVEConfig"
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.White
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntSAVEConfig.PressedAppearance = Appearance67
        Me.bntSAVEConfig.Size = New System.Drawing.Size(87, 23)
        Me.bntSAVEConfig.TabIndex = 9
        Me.bntSAVEConfig.Text = "Lưu"
        Me.bntSAVEConfig.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSAVEConfig.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(16, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(759, 43)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(140, 16)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(322, 20)
        Me.txtAddress.TabIndex = 1
        '
        'bntCheckAccount
        '
        Appearance68.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance68.BackColor2 = System.Drawing.Color.White
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance68.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance68.FontData.BoldAsString = "True"
        Appearance68.ForeColor = System.Drawing.Color.Black
        Appearance68.Image = My.Resources.ok2
        Me.bntCheckAccount.Appearance = Appearance68
        Me.bntCheckAccount.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntCheckAccount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance69.BackColor = System.Drawing.Color.Yellow
        Appearance69.BackColor2 = System.Drawing.Color.White
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Me.bntCheckAccount.HotTrackAppearance = Appearance69
        Me.bntCheckAccount.Location = New System.Drawing.Point(304, 48)
        Me.bntCheckAccount.Name = "bntCheckAccount"
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance70.BackColor2 = System.Drawing.Color.White
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntCheckAccount.PressedAppearance = Appearance70
        Me.bntCheckAccount.Size = New System.Drawing.Size(87, 23)
        Me.bntCheckAccount.TabIndex = 6
        Me.bntCheckAccount.Text = "Kiểm tra"
        Me.bntCheckAccount.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntCheckAccount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Webservice address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tài khoản"
        '
        'txtUID
        '
        Me.txtUID.Location = New System.Drawing.Point(140, 49)
        Me.txtUID.Name = "txtUID"
        Me.txtUID.Size = New System.Drawing.Size(143, 20)
        Me.txtUID.TabIndex = 3
        '
        'txtSMSName
        '
        Me.txtSMSName.Location = New System.Drawing.Point(152, 415)
        Me.txtSMSName.MaxLength = 50
        Me.txtSMSName.Name = "txtSMSName"
        Me.txtSMSName.Size = New System.Drawing.Size(123, 20)
        Me.txtSMSName.TabIndex = 14
        Me.txtSMSName.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Mật khẩu"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 419)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Tên nhắn tin"
        Me.Label5.Visible = False
        '
        'txtPIN
        '
        Me.txtPIN.Location = New System.Drawing.Point(140, 73)
        Me.txtPIN.Name = "txtPIN"
        Me.txtPIN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPIN.Size = New System.Drawing.Size(143, 20)
        Me.txtPIN.TabIndex = 5
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Tin nhắn thường", "Tin nhắn thương hiệu", "Tin nhắn từ đầu số 6089"})
        Me.cboType.Location = New System.Drawing.Point(140, 110)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(143, 21)
        Me.cboType.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Loại tin nhắn"
        '
        'UltraLabel1
        '
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.FontData.SizeInPoints = 12.0!
        Appearance71.Image = My.Resources._1SMS
        Appearance71.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance71
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(868, 21)
        Me.UltraLabel1.TabIndex = 36
        Me.UltraLabel1.Text = "Nhắn tin SMS"
        '
        'LabelBottom
        '
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance72.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.FontData.SizeInPoints = 8.0!
        Appearance72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance72.TextHAlignAsString = "Left"
        Appearance72.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance72
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 524)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(868, 28)
        Me.LabelBottom.TabIndex = 42
        '
        'TabInfo
        '
        Me.TabInfo.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabInfo.Controls.Add(Me.UltraTabPageControl1)
        Me.TabInfo.Controls.Add(Me.UltraTabPageControl2)
        Me.TabInfo.Controls.Add(Me.UltraTabPageControl3)
        Me.TabInfo.Controls.Add(Me.UltraTabPageControl4)
        Me.TabInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabInfo.Location = New System.Drawing.Point(0, 21)
        Me.TabInfo.Name = "TabInfo"
        Me.TabInfo.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabInfo.Size = New System.Drawing.Size(868, 503)
        Me.TabInfo.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabInfo.TabIndex = 43
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Nhắn tin"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Lịch sử nhắn tin"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Tin mẫu"
        UltraTab4.Key = "3"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Cấu hình tin nhắn"
        Me.TabInfo.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.TabInfo.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(864, 480)
        '
        'frmSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 552)
        Me.Controls.Add(Me.TabInfo)
        Me.Controls.Add(Me.LabelBottom)
        Me.Controls.Add(Me.UltraLabel1)
        Me.KeyPreview = True
        Me.Name = "frmSMS"
        Me.Text = "frmSMS"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.GridInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.GroupObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupObject.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GridSendSMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GridFormSMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.GroupChangePass.ResumeLayout(False)
        Me.GroupChangePass.PerformLayout()
        CType(Me.TabInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
