<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMakePro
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.grbProduct1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtslmau = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNumpro = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtunit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtProductID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnRemove = New Infragistics.Win.Misc.UltraButton
        Me.btnSelect = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridMaterial = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboGroupPro = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnNochoose = New Infragistics.Win.Misc.UltraButton
        Me.btnchoose = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridChooseMaterial = New Infragistics.Win.UltraWinGrid.UltraGrid
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProduct1.SuspendLayout()
        CType(Me.txtslmau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumpro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtunit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.GridMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboGroupPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.GridChooseMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UltraLabel1.Size = New System.Drawing.Size(822, 43)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "CẤU TẠO THÀNH PHẨM"
        '
        'grbProduct1
        '
        Me.grbProduct1.BorderStyle = CType(8, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance2.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProduct1.ContentAreaAppearance = Appearance2
        Me.grbProduct1.Controls.Add(Me.Label5)
        Me.grbProduct1.Controls.Add(Me.txtslmau)
        Me.grbProduct1.Controls.Add(Me.Label4)
        Me.grbProduct1.Controls.Add(Me.txtNumpro)
        Me.grbProduct1.Controls.Add(Me.Label3)
        Me.grbProduct1.Controls.Add(Me.txtName)
        Me.grbProduct1.Controls.Add(Me.Label2)
        Me.grbProduct1.Controls.Add(Me.txtunit)
        Me.grbProduct1.Controls.Add(Me.Label1)
        Me.grbProduct1.Controls.Add(Me.txtProductID)
        Me.grbProduct1.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbProduct1.Location = New System.Drawing.Point(0, 43)
        Me.grbProduct1.Name = "grbProduct1"
        Me.grbProduct1.Size = New System.Drawing.Size(822, 50)
        Me.grbProduct1.TabIndex = 2
        Me.grbProduct1.Text = "Thông tin"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(693, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Số lượng mẫu"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtslmau
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.txtslmau.Appearance = Appearance3
        Me.txtslmau.Location = New System.Drawing.Point(771, 18)
        Me.txtslmau.MaxLength = 50
        Me.txtslmau.Name = "txtslmau"
        Me.txtslmau.Size = New System.Drawing.Size(45, 22)
        Me.txtslmau.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(563, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Số thành phần"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumpro
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.txtNumpro.Appearance = Appearance4
        Me.txtNumpro.Location = New System.Drawing.Point(644, 18)
        Me.txtNumpro.MaxLength = 50
        Me.txtNumpro.Name = "txtNumpro"
        Me.txtNumpro.Size = New System.Drawing.Size(45, 22)
        Me.txtNumpro.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(164, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Tên hàng"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(219, 18)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(194, 22)
        Me.txtName.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(417, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Đơn vị"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtunit
        '
        Me.txtunit.Location = New System.Drawing.Point(459, 18)
        Me.txtunit.MaxLength = 50
        Me.txtunit.Name = "txtunit"
        Me.txtunit.Size = New System.Drawing.Size(100, 22)
        Me.txtunit.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mã hàng"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProductID
        '
        Me.txtProductID.Location = New System.Drawing.Point(61, 18)
        Me.txtProductID.MaxLength = 50
        Me.txtProductID.Name = "txtProductID"
        Me.txtProductID.Size = New System.Drawing.Size(99, 22)
        Me.txtProductID.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance5.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance5
        Me.UltraGroupBox2.Controls.Add(Me.GridProduct)
        Me.UltraGroupBox2.Controls.Add(Me.Panel1)
        Me.UltraGroupBox2.Controls.Add(Me.Panel3)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(74, 94)
        Me.UltraGroupBox2.TabIndex = 29
        Me.UltraGroupBox2.Text = "Danh sách hàng hóa"
        '
        'GridProduct
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance6
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance7
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.RoyalBlue
        Appearance9.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance11
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance12.BackColor = System.Drawing.Color.AliceBlue
        Appearance12.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance13.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.AliceBlue
        Appearance14.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance14
        Me.GridProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance15
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Location = New System.Drawing.Point(1, 52)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(36, 41)
        Me.GridProduct.TabIndex = 30
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboGroup)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(36, 23)
        Me.Panel1.TabIndex = 29
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance16
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BackColor2 = System.Drawing.SystemColors.Control
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance23
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance25.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance26
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboGroup.Location = New System.Drawing.Point(81, 0)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(0, 22)
        Me.cboGroup.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 23)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Nhóm hàng"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnRemove)
        Me.Panel3.Controls.Add(Me.btnSelect)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(37, 29)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(36, 64)
        Me.Panel3.TabIndex = 31
        '
        'btnRemove
        '
        Appearance28.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance28.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance28.Image = My.Resources.Resources.navigate_left
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRemove.Appearance = Appearance28
        Me.btnRemove.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance29.BackColor = System.Drawing.Color.Yellow
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnRemove.HotTrackAppearance = Appearance29
        Me.btnRemove.Location = New System.Drawing.Point(3, 182)
        Me.btnRemove.Name = "btnRemove"
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.White
        Appearance30.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnRemove.PressedAppearance = Appearance30
        Me.btnRemove.Size = New System.Drawing.Size(30, 23)
        Me.btnRemove.TabIndex = 19
        Me.btnRemove.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRemove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSelect
        '
        Appearance31.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance31.BackColor2 = System.Drawing.Color.White
        Appearance31.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance31.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance31.Image = My.Resources.Resources.navigate_right
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnSelect.Appearance = Appearance31
        Me.btnSelect.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance32.BackColor = System.Drawing.Color.Yellow
        Appearance32.BackColor2 = System.Drawing.Color.White
        Appearance32.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSelect.HotTrackAppearance = Appearance32
        Me.btnSelect.Location = New System.Drawing.Point(3, 80)
        Me.btnSelect.Name = "btnSelect"
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.White
        Appearance33.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnSelect.PressedAppearance = Appearance33
        Me.btnSelect.Size = New System.Drawing.Size(30, 23)
        Me.btnSelect.TabIndex = 20
        Me.btnSelect.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSelect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance34.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance34
        Me.UltraGroupBox3.Controls.Add(Me.Grid)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(313, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(459, 430)
        Me.UltraGroupBox3.TabIndex = 30
        Me.UltraGroupBox3.Text = "Danh sách hàng chiết khấu"
        '
        'Grid
        '
        Appearance35.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance35
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance36
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.Color.RoyalBlue
        Appearance38.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance40
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance41.BackColor = System.Drawing.Color.AliceBlue
        Appearance41.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance41
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance42.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.AliceBlue
        Appearance43.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance43
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance44
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(1, 16)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(457, 413)
        Me.Grid.TabIndex = 30
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Controls.Add(Me.btnSave)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 591)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(822, 33)
        Me.UltraGroupBox1.TabIndex = 7
        Me.UltraGroupBox1.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance45.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance45.BackColor2 = System.Drawing.Color.White
        Appearance45.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance45.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.Black
        Appearance45.Image = My.Resources.Resources.cancl_32
        Me.btnExit.Appearance = Appearance45
        Me.btnExit.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Appearance46.BackColor = System.Drawing.Color.Yellow
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnExit.HotTrackAppearance = Appearance46
        Me.btnExit.Location = New System.Drawing.Point(718, 3)
        Me.btnExit.Name = "btnExit"
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnExit.PressedAppearance = Appearance47
        Me.btnExit.Size = New System.Drawing.Size(100, 26)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Thoát (Esc)"
        Me.btnExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance48.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.Image = My.Resources.Resources.disk_blue
        Me.btnSave.Appearance = Appearance48
        Me.btnSave.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance49.BackColor = System.Drawing.Color.Yellow
        Appearance49.BackColor2 = System.Drawing.Color.White
        Appearance49.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnSave.HotTrackAppearance = Appearance49
        Me.btnSave.Location = New System.Drawing.Point(606, 3)
        Me.btnSave.Name = "btnSave"
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnSave.PressedAppearance = Appearance50
        Me.btnSave.Size = New System.Drawing.Size(107, 26)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Cập nhật(F2)"
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.UltraGroupBox4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraGroupBox5, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 93)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(822, 498)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance51.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance51
        Me.UltraGroupBox4.Controls.Add(Me.GridMaterial)
        Me.UltraGroupBox4.Controls.Add(Me.Panel2)
        Me.UltraGroupBox4.Controls.Add(Me.Panel4)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(322, 492)
        Me.UltraGroupBox4.TabIndex = 29
        Me.UltraGroupBox4.Text = "Danh sách nguyên liệu"
        '
        'GridMaterial
        '
        Appearance52.BackColor = System.Drawing.Color.White
        Me.GridMaterial.DisplayLayout.Appearance = Appearance52
        Me.GridMaterial.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance53.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance53
        Me.GridMaterial.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridMaterial.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridMaterial.DisplayLayout.GroupByBox.Hidden = True
        Me.GridMaterial.DisplayLayout.InterBandSpacing = 10
        Me.GridMaterial.DisplayLayout.MaxColScrollRegions = 1
        Me.GridMaterial.DisplayLayout.MaxRowScrollRegions = 1
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridMaterial.DisplayLayout.Override.ActiveCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.Color.RoyalBlue
        Appearance55.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.White
        Me.GridMaterial.DisplayLayout.Override.ActiveRowAppearance = Appearance55
        Me.GridMaterial.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridMaterial.DisplayLayout.Override.AllowGroupMoving = CType(2, Infragistics.Win.UltraWinGrid.AllowGroupMoving)
        Me.GridMaterial.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridMaterial.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Me.GridMaterial.DisplayLayout.Override.CardAreaAppearance = Appearance56
        Me.GridMaterial.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridMaterial.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridMaterial.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridMaterial.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridMaterial.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridMaterial.DisplayLayout.Override.FilterRowAppearance = Appearance57
        Me.GridMaterial.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance58.BackColor = System.Drawing.Color.AliceBlue
        Appearance58.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridMaterial.DisplayLayout.Override.HeaderAppearance = Appearance58
        Me.GridMaterial.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance59.BackColor = System.Drawing.Color.AliceBlue
        Me.GridMaterial.DisplayLayout.Override.RowAlternateAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.Color.AliceBlue
        Appearance60.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridMaterial.DisplayLayout.Override.RowSelectorAppearance = Appearance60
        Me.GridMaterial.DisplayLayout.Override.RowSelectorNumberStyle = CType(2, Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle)
        Me.GridMaterial.DisplayLayout.Override.RowSelectorWidth = 14
        Me.GridMaterial.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.ForeColor = System.Drawing.Color.Black
        Me.GridMaterial.DisplayLayout.Override.SelectedRowAppearance = Appearance61
        Me.GridMaterial.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridMaterial.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridMaterial.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridMaterial.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridMaterial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMaterial.Location = New System.Drawing.Point(1, 40)
        Me.GridMaterial.Name = "GridMaterial"
        Me.GridMaterial.Size = New System.Drawing.Size(284, 451)
        Me.GridMaterial.TabIndex = 30
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboGroupPro)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(284, 23)
        Me.Panel2.TabIndex = 29
        '
        'cboGroupPro
        '
        Me.cboGroupPro.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroupPro.DisplayLayout.Appearance = Appearance62
        Me.cboGroupPro.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.cboGroupPro.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboGroupPro.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroupPro.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance63.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupPro.DisplayLayout.GroupByBox.Appearance = Appearance63
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupPro.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance64
        Me.cboGroupPro.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance65.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance65.BackColor2 = System.Drawing.SystemColors.Control
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance65.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupPro.DisplayLayout.GroupByBox.PromptAppearance = Appearance65
        Me.cboGroupPro.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroupPro.DisplayLayout.MaxRowScrollRegions = 1
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroupPro.DisplayLayout.Override.ActiveCellAppearance = Appearance66
        Appearance67.BackColor = System.Drawing.SystemColors.Highlight
        Appearance67.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroupPro.DisplayLayout.Override.ActiveRowAppearance = Appearance67
        Me.cboGroupPro.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroupPro.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroupPro.DisplayLayout.Override.CardAreaAppearance = Appearance68
        Appearance69.BorderColor = System.Drawing.Color.Silver
        Appearance69.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroupPro.DisplayLayout.Override.CellAppearance = Appearance69
        Me.cboGroupPro.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroupPro.DisplayLayout.Override.CellPadding = 0
        Appearance70.BackColor = System.Drawing.SystemColors.Control
        Appearance70.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance70.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupPro.DisplayLayout.Override.GroupByRowAppearance = Appearance70
        Appearance71.TextHAlignAsString = "Left"
        Me.cboGroupPro.DisplayLayout.Override.HeaderAppearance = Appearance71
        Me.cboGroupPro.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroupPro.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.BorderColor = System.Drawing.Color.Silver
        Me.cboGroupPro.DisplayLayout.Override.RowAppearance = Appearance72
        Me.cboGroupPro.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance73.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroupPro.DisplayLayout.Override.TemplateAddRowAppearance = Appearance73
        Me.cboGroupPro.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroupPro.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroupPro.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroupPro.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroupPro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboGroupPro.Location = New System.Drawing.Point(81, 0)
        Me.cboGroupPro.Name = "cboGroupPro"
        Me.cboGroupPro.Size = New System.Drawing.Size(203, 23)
        Me.cboGroupPro.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 23)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Nhóm hàng"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnNochoose)
        Me.Panel4.Controls.Add(Me.btnchoose)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(285, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(36, 474)
        Me.Panel4.TabIndex = 31
        '
        'btnNochoose
        '
        Appearance74.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance74.BackColor2 = System.Drawing.Color.White
        Appearance74.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance74.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance74.Image = My.Resources.Resources.navigate_left
        Appearance74.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance74.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnNochoose.Appearance = Appearance74
        Me.btnNochoose.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance75.BackColor = System.Drawing.Color.Yellow
        Appearance75.BackColor2 = System.Drawing.Color.White
        Appearance75.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnNochoose.HotTrackAppearance = Appearance75
        Me.btnNochoose.Location = New System.Drawing.Point(4, 288)
        Me.btnNochoose.Name = "btnNochoose"
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance76.BackColor2 = System.Drawing.Color.White
        Appearance76.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnNochoose.PressedAppearance = Appearance76
        Me.btnNochoose.Size = New System.Drawing.Size(30, 79)
        Me.btnNochoose.TabIndex = 19
        Me.btnNochoose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNochoose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnchoose
        '
        Appearance77.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance77.BackColor2 = System.Drawing.Color.White
        Appearance77.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance77.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance77.Image = My.Resources.Resources.navigate_right
        Appearance77.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance77.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnchoose.Appearance = Appearance77
        Me.btnchoose.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance78.BackColor = System.Drawing.Color.Yellow
        Appearance78.BackColor2 = System.Drawing.Color.White
        Appearance78.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnchoose.HotTrackAppearance = Appearance78
        Me.btnchoose.Location = New System.Drawing.Point(4, 76)
        Me.btnchoose.Name = "btnchoose"
        Appearance79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance79.BackColor2 = System.Drawing.Color.White
        Appearance79.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnchoose.PressedAppearance = Appearance79
        Me.btnchoose.Size = New System.Drawing.Size(30, 79)
        Me.btnchoose.TabIndex = 20
        Me.btnchoose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnchoose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance80.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance80
        Me.UltraGroupBox5.Controls.Add(Me.GridChooseMaterial)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(331, 3)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(488, 492)
        Me.UltraGroupBox5.TabIndex = 30
        Me.UltraGroupBox5.Text = "Danh sách các nguyên liệu được chọn"
        '
        'GridChooseMaterial
        '
        Appearance81.BackColor = System.Drawing.Color.White
        Me.GridChooseMaterial.DisplayLayout.Appearance = Appearance81
        Me.GridChooseMaterial.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance82.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance82
        Me.GridChooseMaterial.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridChooseMaterial.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridChooseMaterial.DisplayLayout.GroupByBox.Hidden = True
        Me.GridChooseMaterial.DisplayLayout.InterBandSpacing = 10
        Me.GridChooseMaterial.DisplayLayout.MaxColScrollRegions = 1
        Me.GridChooseMaterial.DisplayLayout.MaxRowScrollRegions = 1
        Appearance83.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridChooseMaterial.DisplayLayout.Override.ActiveCellAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.Color.RoyalBlue
        Appearance84.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.FontData.BoldAsString = "True"
        Appearance84.ForeColor = System.Drawing.Color.White
        Me.GridChooseMaterial.DisplayLayout.Override.ActiveRowAppearance = Appearance84
        Me.GridChooseMaterial.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridChooseMaterial.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridChooseMaterial.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance85.BackColor = System.Drawing.Color.Transparent
        Me.GridChooseMaterial.DisplayLayout.Override.CardAreaAppearance = Appearance85
        Me.GridChooseMaterial.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridChooseMaterial.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridChooseMaterial.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridChooseMaterial.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridChooseMaterial.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridChooseMaterial.DisplayLayout.Override.FilterRowAppearance = Appearance86
        Me.GridChooseMaterial.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance87.BackColor = System.Drawing.Color.AliceBlue
        Appearance87.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.TextHAlignAsString = "Left"
        Appearance87.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridChooseMaterial.DisplayLayout.Override.HeaderAppearance = Appearance87
        Me.GridChooseMaterial.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance88.BackColor = System.Drawing.Color.AliceBlue
        Me.GridChooseMaterial.DisplayLayout.Override.RowAlternateAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.Color.AliceBlue
        Appearance89.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridChooseMaterial.DisplayLayout.Override.RowSelectorAppearance = Appearance89
        Me.GridChooseMaterial.DisplayLayout.Override.RowSelectorNumberStyle = CType(2, Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle)
        Me.GridChooseMaterial.DisplayLayout.Override.RowSelectorWidth = 14
        Me.GridChooseMaterial.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance90.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.ForeColor = System.Drawing.Color.Black
        Me.GridChooseMaterial.DisplayLayout.Override.SelectedRowAppearance = Appearance90
        Me.GridChooseMaterial.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridChooseMaterial.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridChooseMaterial.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridChooseMaterial.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridChooseMaterial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridChooseMaterial.Location = New System.Drawing.Point(1, 17)
        Me.GridChooseMaterial.Name = "GridChooseMaterial"
        Me.GridChooseMaterial.Size = New System.Drawing.Size(486, 474)
        Me.GridChooseMaterial.TabIndex = 30
        '
        'FrmMakePro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(822, 624)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.grbProduct1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmMakePro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.Net"
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProduct1.ResumeLayout(False)
        Me.grbProduct1.PerformLayout()
        CType(Me.txtslmau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumpro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtunit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.GridMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboGroupPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.GridChooseMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grbProduct1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtunit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProductID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtslmau As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNumpro As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnRemove As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridMaterial As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboGroupPro As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnNochoose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnchoose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridChooseMaterial As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
End Class
