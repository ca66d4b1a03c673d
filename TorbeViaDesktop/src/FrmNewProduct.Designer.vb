Partial Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkSerial = New System.Windows.Forms.CheckBox
        Me.lblQtyImport = New System.Windows.Forms.Label
        Me.txtQtyImport = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.grbUnitDefault = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboOrder = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboImport = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboInstock = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label18 = New System.Windows.Forms.Label
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LinkViewIMG = New System.Windows.Forms.LinkLabel
        Me.LinkAddIMG = New System.Windows.Forms.LinkLabel
        Me.cboColor = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.chIsTax = New System.Windows.Forms.CheckBox
        Me.txtNetW = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtColor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ctMenuPic1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddPic1 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DeletePic1 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtGrossW = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtQuantification = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtVAt = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtHeight = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtSpecification = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtWidth = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtLong = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtNOverDate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ChMobi = New System.Windows.Forms.CheckBox
        Me.txtDiscount = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label33 = New System.Windows.Forms.Label
        Me.txt_fUnitPrice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtNoteOrder = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtTaxOrder = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMinInstock = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtUnitPrice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtDiscountBuy = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label39 = New System.Windows.Forms.Label
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtTaxImport = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtIDSort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtNoteImport = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtMaxInstock = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtUnitPurchase = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.grbProduct1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboUnit = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtItemCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtLevel = New System.Windows.Forms.TextBox
        Me.linkLevel = New System.Windows.Forms.LinkLabel
        Me.UltraGroupBox11 = New Infragistics.Win.Misc.UltraGroupBox
        Me.radIsService = New System.Windows.Forms.RadioButton
        Me.radIsProduct = New System.Windows.Forms.RadioButton
        Me.chValid = New System.Windows.Forms.CheckBox
        Me.LinkGroup = New System.Windows.Forms.LinkLabel
        Me.LinkEndProduct = New System.Windows.Forms.LinkLabel
        Me.txtSName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.chIsEndProduct = New System.Windows.Forms.CheckBox
        Me.txtProduct_ID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.chStock = New System.Windows.Forms.CheckBox
        Me.chIsMaterial = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Group_Price = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridPrice = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox13 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridUnitPrice = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenuUnitPrice = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddP = New System.Windows.Forms.ToolStripMenuItem
        Me.T_EditP = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DeleteP = New System.Windows.Forms.ToolStripMenuItem
        Me.Group_Unit = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridUnit = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenuUnit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtNoteCL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.txtPriceSaleCL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPriceBuyCL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.cboMauSac = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.GridColor = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridProductStock = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridOrder = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridImport = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox12 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtNote = New System.Windows.Forms.RichTextBox
        Me.GroupTemp = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtNoteTemp = New System.Windows.Forms.RichTextBox
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtDateCreate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtCreator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ctMenuPic3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddPic3 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DeletePic3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ctMenuPic2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddPic2 = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DeletePic2 = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelDetail = New System.Windows.Forms.Panel
        Me._PanelDetail_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PanelDetail_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelDetail_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelDetail_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.ctMenuColor = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_AddColor = New System.Windows.Forms.ToolStripMenuItem
        Me.T_EditColor = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DelColor = New System.Windows.Forms.ToolStripMenuItem
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtDisEmp = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtQtyImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbUnitDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbUnitDefault.SuspendLayout()
        CType(Me.cboOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInstock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.cboColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuPic1.SuspendLayout()
        CType(Me.txtGrossW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVAt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNOverDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_fUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoteOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinInstock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtDiscountBuy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoteImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxInstock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProduct1.SuspendLayout()
        CType(Me.cboUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox11.SuspendLayout()
        CType(Me.txtSName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProduct_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.Group_Price, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_Price.SuspendLayout()
        CType(Me.GridPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox13.SuspendLayout()
        CType(Me.GridUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuUnitPrice.SuspendLayout()
        CType(Me.Group_Unit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_Unit.SuspendLayout()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuUnit.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtNoteCL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriceSaleCL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriceBuyCL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMauSac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GridProductStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.GridImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox12.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.GroupTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupTemp.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenuPic3.SuspendLayout()
        Me.ctMenuPic2.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.ctMenuColor.SuspendLayout()
        CType(Me.txtDisEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.chkSerial)
        Me.UltraTabPageControl1.Controls.Add(Me.lblQtyImport)
        Me.UltraTabPageControl1.Controls.Add(Me.txtQtyImport)
        Me.UltraTabPageControl1.Controls.Add(Me.grbUnitDefault)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl1.Controls.Add(Me.grbProduct1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(781, 524)
        '
        'chkSerial
        '
        Me.chkSerial.AutoSize = True
        Me.chkSerial.BackColor = System.Drawing.Color.Transparent
        Me.chkSerial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSerial.Location = New System.Drawing.Point(518, 226)
        Me.chkSerial.Name = "chkSerial"
        Me.chkSerial.Size = New System.Drawing.Size(130, 17)
        Me.chkSerial.TabIndex = 5
        Me.chkSerial.Text = "Nhập xuất theo Serial"
        Me.chkSerial.UseVisualStyleBackColor = False
        '
        'lblQtyImport
        '
        Me.lblQtyImport.AutoSize = True
        Me.lblQtyImport.BackColor = System.Drawing.Color.Transparent
        Me.lblQtyImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyImport.Location = New System.Drawing.Point(404, 202)
        Me.lblQtyImport.Name = "lblQtyImport"
        Me.lblQtyImport.Size = New System.Drawing.Size(102, 13)
        Me.lblQtyImport.TabIndex = 3
        Me.lblQtyImport.Text = "Số lượng nhập/xuất"
        Me.lblQtyImport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQtyImport
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtQtyImport.Appearance = Appearance1
        Me.txtQtyImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtyImport.Location = New System.Drawing.Point(518, 198)
        Me.txtQtyImport.MaxLength = 15
        Me.txtQtyImport.Name = "txtQtyImport"
        Me.txtQtyImport.Size = New System.Drawing.Size(140, 22)
        Me.txtQtyImport.TabIndex = 4
        Me.txtQtyImport.Text = "0"
        '
        'grbUnitDefault
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.grbUnitDefault.Appearance = Appearance5
        Me.grbUnitDefault.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Appearance36.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbUnitDefault.ContentAreaAppearance = Appearance36
        Me.grbUnitDefault.Controls.Add(Me.Label19)
        Me.grbUnitDefault.Controls.Add(Me.cboOrder)
        Me.grbUnitDefault.Controls.Add(Me.Label21)
        Me.grbUnitDefault.Controls.Add(Me.cboImport)
        Me.grbUnitDefault.Controls.Add(Me.cboInstock)
        Me.grbUnitDefault.Controls.Add(Me.Label18)
        Me.grbUnitDefault.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbUnitDefault.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.grbUnitDefault.Location = New System.Drawing.Point(407, 427)
        Me.grbUnitDefault.Name = "grbUnitDefault"
        Me.grbUnitDefault.Size = New System.Drawing.Size(373, 70)
        Me.grbUnitDefault.TabIndex = 7
        Me.grbUnitDefault.Text = "Đơn vị tính mặc định"
        Me.grbUnitDefault.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 27)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Nhập"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Visible = False
        '
        'cboOrder
        '
        Me.cboOrder.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboOrder.DisplayLayout.Appearance = Appearance43
        Me.cboOrder.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboOrder.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboOrder.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOrder.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOrder.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOrder.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        Me.cboOrder.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboOrder.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.cboOrder.DisplayLayout.MaxColScrollRegions = 1
        Me.cboOrder.DisplayLayout.MaxRowScrollRegions = 1
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboOrder.DisplayLayout.Override.ActiveCellAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Highlight
        Appearance41.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboOrder.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Me.cboOrder.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboOrder.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.cboOrder.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboOrder.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cboOrder.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboOrder.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cboOrder.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cboOrder.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cboOrder.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboOrder.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cboOrder.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cboOrder.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboOrder.DisplayLayout.Override.TemplateAddRowAppearance = Appearance3
        Me.cboOrder.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboOrder.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboOrder.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboOrder.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboOrder.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOrder.Location = New System.Drawing.Point(128, 46)
        Me.cboOrder.Name = "cboOrder"
        Me.cboOrder.Size = New System.Drawing.Size(118, 23)
        Me.cboOrder.TabIndex = 4
        Me.cboOrder.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(252, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Tồn"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Visible = False
        '
        'cboImport
        '
        Me.cboImport.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboImport.DisplayLayout.Appearance = Appearance20
        Me.cboImport.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboImport.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboImport.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboImport.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cboImport.DisplayLayout.GroupByBox.Appearance = Appearance21
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboImport.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance22
        Me.cboImport.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance23.BackColor2 = System.Drawing.SystemColors.Control
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboImport.DisplayLayout.GroupByBox.PromptAppearance = Appearance23
        Me.cboImport.DisplayLayout.MaxColScrollRegions = 1
        Me.cboImport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboImport.DisplayLayout.Override.ActiveCellAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Highlight
        Appearance25.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboImport.DisplayLayout.Override.ActiveRowAppearance = Appearance25
        Me.cboImport.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboImport.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Me.cboImport.DisplayLayout.Override.CardAreaAppearance = Appearance26
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Appearance27.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboImport.DisplayLayout.Override.CellAppearance = Appearance27
        Me.cboImport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboImport.DisplayLayout.Override.CellPadding = 0
        Appearance28.BackColor = System.Drawing.SystemColors.Control
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.cboImport.DisplayLayout.Override.GroupByRowAppearance = Appearance28
        Appearance29.TextHAlignAsString = "Left"
        Me.cboImport.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.cboImport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboImport.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.cboImport.DisplayLayout.Override.RowAppearance = Appearance30
        Me.cboImport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboImport.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.cboImport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboImport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboImport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboImport.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboImport.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboImport.Location = New System.Drawing.Point(7, 46)
        Me.cboImport.Name = "cboImport"
        Me.cboImport.Size = New System.Drawing.Size(118, 23)
        Me.cboImport.TabIndex = 3
        Me.cboImport.Visible = False
        '
        'cboInstock
        '
        Me.cboInstock.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboInstock.DisplayLayout.Appearance = Appearance50
        Me.cboInstock.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboInstock.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboInstock.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboInstock.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.cboInstock.DisplayLayout.GroupByBox.Appearance = Appearance51
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboInstock.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance52
        Me.cboInstock.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance53.BackColor2 = System.Drawing.SystemColors.Control
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboInstock.DisplayLayout.GroupByBox.PromptAppearance = Appearance53
        Me.cboInstock.DisplayLayout.MaxColScrollRegions = 1
        Me.cboInstock.DisplayLayout.MaxRowScrollRegions = 1
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboInstock.DisplayLayout.Override.ActiveCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.SystemColors.Highlight
        Appearance55.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboInstock.DisplayLayout.Override.ActiveRowAppearance = Appearance55
        Me.cboInstock.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboInstock.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Me.cboInstock.DisplayLayout.Override.CardAreaAppearance = Appearance56
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboInstock.DisplayLayout.Override.CellAppearance = Appearance57
        Me.cboInstock.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboInstock.DisplayLayout.Override.CellPadding = 0
        Appearance58.BackColor = System.Drawing.SystemColors.Control
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.cboInstock.DisplayLayout.Override.GroupByRowAppearance = Appearance58
        Appearance59.TextHAlignAsString = "Left"
        Me.cboInstock.DisplayLayout.Override.HeaderAppearance = Appearance59
        Me.cboInstock.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboInstock.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.cboInstock.DisplayLayout.Override.RowAppearance = Appearance60
        Me.cboInstock.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance91.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboInstock.DisplayLayout.Override.TemplateAddRowAppearance = Appearance91
        Me.cboInstock.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboInstock.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboInstock.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboInstock.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboInstock.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboInstock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInstock.Location = New System.Drawing.Point(249, 46)
        Me.cboInstock.Name = "cboInstock"
        Me.cboInstock.Size = New System.Drawing.Size(118, 23)
        Me.cboInstock.TabIndex = 5
        Me.cboInstock.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(127, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Xuất"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Visible = False
        '
        'UltraGroupBox6
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox6.Appearance = Appearance2
        Me.UltraGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Appearance48.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox6.ContentAreaAppearance = Appearance48
        Me.UltraGroupBox6.Controls.Add(Me.Label40)
        Me.UltraGroupBox6.Controls.Add(Me.txtDisEmp)
        Me.UltraGroupBox6.Controls.Add(Me.LinkViewIMG)
        Me.UltraGroupBox6.Controls.Add(Me.LinkAddIMG)
        Me.UltraGroupBox6.Controls.Add(Me.cboColor)
        Me.UltraGroupBox6.Controls.Add(Me.LinkLabel3)
        Me.UltraGroupBox6.Controls.Add(Me.LinkLabel2)
        Me.UltraGroupBox6.Controls.Add(Me.chIsTax)
        Me.UltraGroupBox6.Controls.Add(Me.txtNetW)
        Me.UltraGroupBox6.Controls.Add(Me.txtColor)
        Me.UltraGroupBox6.Controls.Add(Me.pic1)
        Me.UltraGroupBox6.Controls.Add(Me.txtGrossW)
        Me.UltraGroupBox6.Controls.Add(Me.txtQuantification)
        Me.UltraGroupBox6.Controls.Add(Me.txtVAt)
        Me.UltraGroupBox6.Controls.Add(Me.txtHeight)
        Me.UltraGroupBox6.Controls.Add(Me.txtSpecification)
        Me.UltraGroupBox6.Controls.Add(Me.txtWidth)
        Me.UltraGroupBox6.Controls.Add(Me.Label8)
        Me.UltraGroupBox6.Controls.Add(Me.txtLong)
        Me.UltraGroupBox6.Controls.Add(Me.Label25)
        Me.UltraGroupBox6.Controls.Add(Me.Label7)
        Me.UltraGroupBox6.Controls.Add(Me.Label20)
        Me.UltraGroupBox6.Controls.Add(Me.Label5)
        Me.UltraGroupBox6.Controls.Add(Me.Label17)
        Me.UltraGroupBox6.Controls.Add(Me.txtNOverDate)
        Me.UltraGroupBox6.Controls.Add(Me.Label6)
        Me.UltraGroupBox6.Controls.Add(Me.Label16)
        Me.UltraGroupBox6.Controls.Add(Me.Label15)
        Me.UltraGroupBox6.Controls.Add(Me.Label13)
        Me.UltraGroupBox6.Controls.Add(Me.Label14)
        Me.UltraGroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox6.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox6.Location = New System.Drawing.Point(10, 259)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(391, 256)
        Me.UltraGroupBox6.TabIndex = 1
        Me.UltraGroupBox6.Text = "Thông tin khác"
        '
        'LinkViewIMG
        '
        Me.LinkViewIMG.AutoSize = True
        Me.LinkViewIMG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkViewIMG.Location = New System.Drawing.Point(279, 65)
        Me.LinkViewIMG.Name = "LinkViewIMG"
        Me.LinkViewIMG.Size = New System.Drawing.Size(50, 13)
        Me.LinkViewIMG.TabIndex = 28
        Me.LinkViewIMG.TabStop = True
        Me.LinkViewIMG.Text = "Xem hình"
        Me.LinkViewIMG.Visible = False
        '
        'LinkAddIMG
        '
        Me.LinkAddIMG.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
