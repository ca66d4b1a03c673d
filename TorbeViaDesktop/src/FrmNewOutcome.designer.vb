Partial Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridCommission = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridDiscount = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnCalDiscount = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lbNoConLai = New System.Windows.Forms.Label()
        Me.lbPay = New System.Windows.Forms.Label()
        Me.cboEmpCreater = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LinkEmpCreater = New System.Windows.Forms.LinkLabel()
        Me.txtMathe = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPhicathe = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cboloaithe = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chCathe = New System.Windows.Forms.CheckBox()
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LinkObject = New System.Windows.Forms.LinkLabel()
        Me.LabelAddress = New System.Windows.Forms.Label()
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboMethodParent = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboBank = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LabelPrepayNext = New System.Windows.Forms.Label()
        Me.LabelCurPrepayNext = New System.Windows.Forms.Label()
        Me.txtPrePayNext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelCurBank = New System.Windows.Forms.Label()
        Me.LabelPrepay = New System.Windows.Forms.Label()
        Me.chCalMultiCur = New System.Windows.Forms.CheckBox()
        Me.LabelCurDiscount = New System.Windows.Forms.Label()
        Me.txtDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelDiscount = New System.Windows.Forms.Label()
        Me.txtMoney = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelPayer = New System.Windows.Forms.Label()
        Me.txtPayer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelCurMoney = New System.Windows.Forms.Label()
        Me.LinkBank = New System.Windows.Forms.LinkLabel()
        Me.cboMethod = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboPaymentDebt = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboPaymentReason = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.RTransfer = New System.Windows.Forms.RadioButton()
        Me.RCash = New System.Windows.Forms.RadioButton()
        Me.LinkCustomer = New System.Windows.Forms.LinkLabel()
        Me.LinkEmployee = New System.Windows.Forms.LinkLabel()
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LinkMethod = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtPaymentDate = New System.Windows.Forms.DateTimePicker()
        Me.cboCustomer = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GridPayment = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSelectPay = New Infragistics.Win.Misc.UltraButton()
        Me.txtExchange = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboCurrency = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtPayMoney = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNote = New System.Windows.Forms.RichTextBox()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtSIDDebt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabImportDetail = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabOrder = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelEndTotal = New System.Windows.Forms.Panel()
        Me.ChAuto = New System.Windows.Forms.CheckBox()
        Me.lbTmp = New System.Windows.Forms.Label()
        Me.LabelCurEndTotal = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtEndTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBottom1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Payment = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Reset = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridCommission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.GridDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboEmpCreater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMathe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhicathe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMethodParent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrePayNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentDebt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentReason, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GridPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txtExchange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtSIDDebt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TabImportDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabImportDetail.SuspendLayout()
        CType(Me.TabOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOrder.SuspendLayout()
        Me.PanelEndTotal.SuspendLayout()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBottom1.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridCommission)
        Me.UltraTabPageControl1.Controls.Add(Me.grid)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(832, 246)
        '
        'GridCommission
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Me.GridCommission.DisplayLayout.Appearance = Appearance15
        Me.GridCommission.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand7.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand7.Override.RowAppearance = Appearance10
        Me.GridCommission.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GridCommission.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridCommission.DisplayLayout.GroupByBox.Hidden = True
        Me.GridCommission.DisplayLayout.InterBandSpacing = 10
        Me.GridCommission.DisplayLayout.MaxColScrollRegions = 1
        Me.GridCommission.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridCommission.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance1.BackColor = System.Drawing.Color.RoyalBlue
        Appearance1.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.GridCommission.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        Me.GridCommission.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridCommission.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridCommission.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance125.BackColor = System.Drawing.Color.Transparent
        Me.GridCommission.DisplayLayout.Override.CardAreaAppearance = Appearance125
        Me.GridCommission.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance186.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridCommission.DisplayLayout.Override.FilterCellAppearanceActive = Appearance186
        Me.GridCommission.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridCommission.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridCommission.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance187.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridCommission.DisplayLayout.Override.FilterRowAppearance = Appearance187
        Me.GridCommission.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridCommission.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.GridCommission.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance4.BackColor = System.Drawing.Color.AliceBlue
        Me.GridCommission.DisplayLayout.Override.RowAlternateAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridCommission.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Me.GridCommission.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridCommission.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridCommission.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance111.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance111.ForeColor = System.Drawing.Color.Black
        Me.GridCommission.DisplayLayout.Override.SelectedRowAppearance = Appearance111
        Me.GridCommission.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridCommission.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridCommission.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridCommission.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridCommission.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCommission.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridCommission.Location = New System.Drawing.Point(0, 35)
        Me.GridCommission.Name = "GridCommission"
        Me.GridCommission.Size = New System.Drawing.Size(832, 211)
        Me.GridCommission.TabIndex = 1
        Me.GridCommission.Visible = False
        '
        'grid
        '
        Appearance138.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance138
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand8.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance139.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand8.Override.RowAppearance = Appearance139
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance145
        Appearance146.BackColor = System.Drawing.Color.RoyalBlue
        Appearance146.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance146.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance146.FontData.BoldAsString = "True"
        Appearance146.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance146
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance147.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance147
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance148.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance148
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance149.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance149
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance150.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance150.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance150.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance150.FontData.BoldAsString = "True"
        Appearance150.TextHAlignAsString = "Left"
        Appearance150.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance150
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance151.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance151
        Appearance153.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance153.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance153.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance153
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance154.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance154.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance154.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance154.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance154
        Me.grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(0, 35)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(832, 211)
        Me.grid.TabIndex = 1
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopRight
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(832, 35)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        Me.UltraGroupBox2.Visible = False
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.GridDiscount)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(832, 246)
        '
        'GridDiscount
        '
        Appearance64.BackColor = System.Drawing.Color.White
        Me.GridDiscount.DisplayLayout.Appearance = Appearance64
        Me.GridDiscount.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand9.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand9.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance69.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand9.Override.RowAppearance = Appearance69
        Me.GridDiscount.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.GridDiscount.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridDiscount.DisplayLayout.GroupByBox.Hidden = True
        Me.GridDiscount.DisplayLayout.InterBandSpacing = 10
        Me.GridDiscount.DisplayLayout.MaxColScrollRegions = 1
        Me.GridDiscount.DisplayLayout.MaxRowScrollRegions = 1
        Appearance82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridDiscount.DisplayLayout.Override.ActiveCellAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.Color.RoyalBlue
        Appearance83.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.ForeColor = System.Drawing.Color.White
        Me.GridDiscount.DisplayLayout.Override.ActiveRowAppearance = Appearance83
        Me.GridDiscount.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridDiscount.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridDiscount.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance84.BackColor = System.Drawing.Color.Transparent
        Me.GridDiscount.DisplayLayout.Override.CardAreaAppearance = Appearance84
        Me.GridDiscount.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridDiscount.DisplayLayout.Override.FilterCellAppearanceActive = Appearance85
        Me.GridDiscount.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridDiscount.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
        Me.GridDiscount.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridDiscount.DisplayLayout.Override.FilterRowAppearance = Appearance86
        Me.GridDiscount.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance87.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance87.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.TextHAlignAsString = "Left"
        Appearance87.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridDiscount.DisplayLayout.Override.HeaderAppearance = Appearance87
        Me.GridDiscount.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance88.BackColor = System.Drawing.Color.AliceBlue
        Me.GridDiscount.DisplayLayout.Override.RowAlternateAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance89.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridDiscount.DisplayLayout.Override.RowSelectorAppearance = Appearance89
        Me.GridDiscount.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridDiscount.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridDiscount.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance90.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.ForeColor = System.Drawing.Color.Black
        Me.GridDiscount.DisplayLayout.Override.SelectedRowAppearance = Appearance90
        Me.GridDiscount.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridDiscount.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridDiscount.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridDiscount.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridDiscount.Location = New System.Drawing.Point(0, 35)
        Me.GridDiscount.Name = "GridDiscount"
        Me.GridDiscount.Size = New System.Drawing.Size(832, 211)
        Me.GridDiscount.TabIndex = 1
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox4.Controls.Add(Me.btnCalDiscount)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox4.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopRight
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(832, 35)
        Me.UltraGroupBox4.TabIndex = 0
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnCalDiscount
        '
        Appearance158.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance158.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance158.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btnCalDiscount.Appearance = Appearance158
        Me.btnCalDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalDiscount.Location = New System.Drawing.Point(4, 4)
        Me.btnCalDiscount.Name = "btnCalDiscount"
        Me.btnCalDiscount.Size = New System.Drawing.Size(152, 26)
        Me.btnCalDiscount.TabIndex = 0
        Me.btnCalDiscount.Text = "Tính tự động CK"
        Me.ToolTip1.SetToolTip(Me.btnCalDiscount, "Kiểm tra chương trình chiết khấu-khuyến mãi áp dụng cho phiếu xuất hàng.")
        Me.btnCalDiscount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.lbNoConLai)
        Me.UltraTabPageControl5.Controls.Add(Me.lbPay)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmpCreater)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmpCreater)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMathe)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhicathe)
        Me.UltraTabPageControl5.Controls.Add(Me.Label22)
        Me.UltraTabPageControl5.Controls.Add(Me.Label21)
        Me.UltraTabPageControl5.Controls.Add(Me.cboloaithe)
        Me.UltraTabPageControl5.Controls.Add(Me.Label20)
        Me.UltraTabPageControl5.Controls.Add(Me.chCathe)
        Me.UltraTabPageControl5.Controls.Add(Me.cboObject)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkObject)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPhone)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl5.Controls.Add(Me.cboMethodParent)
        Me.UltraTabPageControl5.Controls.Add(Me.cboBank)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelPrepayNext)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelCurPrepayNext)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPrePayNext)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelCurBank)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelPrepay)
        Me.UltraTabPageControl5.Controls.Add(Me.chCalMultiCur)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelCurDiscount)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDiscount)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelDiscount)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMoney)
        Me.UltraTabPageControl5.Controls.Add(Me.Label2)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelPayer)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPayer)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelCurMoney)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkBank)
        Me.UltraTabPageControl5.Controls.Add(Me.cboMethod)
        Me.UltraTabPageControl5.Controls.Add(Me.cboPaymentDebt)
        Me.UltraTabPageControl5.Controls.Add(Me.cboPaymentReason)
        Me.UltraTabPageControl5.Controls.Add(Me.RTransfer)
        Me.UltraTabPageControl5.Controls.Add(Me.RCash)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkCustomer)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.txtNumID)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDateID)
        Me.UltraTabPageControl5.Controls.Add(Me.LinkMethod)
        Me.UltraTabPageControl5.Controls.Add(Me.Label8)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.dtPaymentDate)
        Me.UltraTabPageControl5.Controls.Add(Me.cboCustomer)
        Me.UltraTabPageControl5.Controls.Add(Me.cboEmployee)
        Me.UltraTabPageControl5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(832, 204)
        '
        'lbNoConLai
        '
        Me.lbNoConLai.AutoSize = True
        Me.lbNoConLai.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNoConLai.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbNoConLai.Location = New System.Drawing.Point(578, 182)
        Me.lbNoConLai.Name = "lbNoConLai"
        Me.lbNoConLai.Size = New System.Drawing.Size(80, 16)
        Me.lbNoConLai.TabIndex = 51
        Me.lbNoConLai.Text = "Nợ còn lại: 0"
        Me.lbNoConLai.Visible = False
        '
        'lbPay
        '
        Me.lbPay.AutoSize = True
        Me.lbPay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbPay.Location = New System.Drawing.Point(575, 159)
        Me.lbPay.Name = "lbPay"
        Me.lbPay.Size = New System.Drawing.Size(129, 16)
        Me.lbPay.TabIndex = 50
        Me.lbPay.Text = "Số tiền thanh toán: 0"
        Me.lbPay.Visible = False
        '
        'cboEmpCreater
        '
        Me.cboEmpCreater.AutoEdit = False
        Me.cboEmpCreater.AutoSize = False
        Me.cboEmpCreater.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmpCreater.DisplayLayout.Appearance = Appearance91
        Me.cboEmpCreater.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand10.ColHeadersVisible = False
        Me.cboEmpCreater.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.cboEmpCreater.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmpCreater.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance159.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance159.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance159.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpCreater.DisplayLayout.GroupByBox.Appearance = Appearance159
        Appearance160.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpCreater.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance160
        Me.cboEmpCreater.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance161.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance161.BackColor2 = System.Drawing.SystemColors.Control
        Appearance161.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance161.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpCreater.DisplayLayout.GroupByBox.PromptAppearance = Appearance161
        Me.cboEmpCreater.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmpCreater.DisplayLayout.MaxRowScrollRegions = 1
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Appearance162.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpCreater.DisplayLayout.Override.ActiveCellAppearance = Appearance162
        Appearance163.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance163.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance163.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance163.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpCreater.DisplayLayout.Override.ActiveRowAppearance = Appearance163
        Me.cboEmpCreater.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmpCreater.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance164.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmpCreater.DisplayLayout.Override.CardAreaAppearance = Appearance164
        Appearance165.BorderColor = System.Drawing.Color.Silver
        Appearance165.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmpCreater.DisplayLayout.Override.CellAppearance = Appearance165
        Me.cboEmpCreater.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmpCreater.DisplayLayout.Override.CellPadding = 0
        Appearance166.BackColor = System.Drawing.SystemColors.Control
        Appearance166.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance166.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance166.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance166.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpCreater.DisplayLayout.Override.GroupByRowAppearance = Appearance166
        Appearance167.TextHAlignAsString = "Left"
        Me.cboEmpCreater.DisplayLayout.Override.HeaderAppearance = Appearance167
        Me.cboEmpCreater.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmpCreater.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance168.BackColor = System.Drawing.SystemColors.Window
        Appearance168.BorderColor = System.Drawing.Color.Silver
        Me.cboEmpCreater.DisplayLayout.Override.RowAppearance = Appearance168
        Me.cboEmpCreater.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance169.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmpCreater.DisplayLayout.Override.TemplateAddRowAppearance = Appearance169
        Me.cboEmpCreater.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmpCreater.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        
    End Sub


End Class
