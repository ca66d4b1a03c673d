Partial Class FrmDiscount_ProductSub
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblGroupProduct")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboGroupProduct")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.grbProduct1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grbLevel = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridLevel = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnlDetail = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.grbEnclose = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridEnclose = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me._Panel3_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel3_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel3_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel3_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Ct_KM_DM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HàngKèmTheoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThêmĐịnhMứcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HieuchinhToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XoaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Xoa_KMHHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProduct1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbLevel.SuspendLayout()
        CType(Me.GridLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetail.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grbEnclose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbEnclose.SuspendLayout()
        CType(Me.GridEnclose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Ct_KM_DM.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.Image = My.Resources.Resources.calculator
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(895, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Chiết khấu - Khuyến mãi theo Hàng hóa của Nhà cung cấp"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Đợt chiết khấu"
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_DEL, Me.T_Refresh, Me.T_SelectAll, Me.ToolStripMenuItem1, Me.T_Layout, Me.T_Search, Me.T_Print, Me.ToolStripMenuItem2, Me.T_Export})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(216, 214)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(215, 22)
        Me.T_Add.Text = "Thêm mới"
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = My.Resources.Resources.edit2
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "F6"
        Me.T_Edit.Size = New System.Drawing.Size(215, 22)
        Me.T_Edit.Text = "Hiệu chỉnh"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(215, 22)
        Me.T_DEL.Text = "Xóa"
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(215, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_SelectAll
        '
        Me.T_SelectAll.ForeColor = System.Drawing.Color.Navy
        Me.T_SelectAll.Image = My.Resources.Resources.ok
        Me.T_SelectAll.Name = "T_SelectAll"
        Me.T_SelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.T_SelectAll.Size = New System.Drawing.Size(215, 22)
        Me.T_SelectAll.Text = "Chọn tất cả"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(212, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(215, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Search
        '
        Me.T_Search.ForeColor = System.Drawing.Color.Navy
        Me.T_Search.Image = My.Resources.Resources.find
        Me.T_Search.Name = "T_Search"
        Me.T_Search.ShortcutKeyDisplayString = "F3"
        Me.T_Search.Size = New System.Drawing.Size(215, 22)
        Me.T_Search.Text = "Tìm kiếm"
        '
        'T_Print
        '
        Me.T_Print.ForeColor = System.Drawing.Color.Navy
        Me.T_Print.Image = My.Resources.Resources.printer
        Me.T_Print.Name = "T_Print"
        Me.T_Print.ShortcutKeyDisplayString = "Ctrl+P"
        Me.T_Print.Size = New System.Drawing.Size(215, 22)
        Me.T_Print.Text = "In ấn"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(212, 6)
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(215, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cboObject)
        Me.Panel1.Controls.Add(Me.cmbList)
        Me.Panel1.Controls.Add(Me.cboGroup)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dtTo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dtFrom)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(895, 60)
        Me.Panel1.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 14)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Nhà cung cấp"
        '
        'cboObject
        '
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance2
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance9
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance12
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(83, 3)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(505, 23)
        Me.cboObject.TabIndex = 26
        '
        'cmbList
        '
        Me.cmbList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbList.DisplayLayout.Appearance = Appearance14
        Me.cmbList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cmbList.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.cmbList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbList.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.cmbList.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbList.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbList.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.cmbList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbList.DisplayLayout.Override.CellAppearance = Appearance21
        Me.cmbList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cmbList.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.TextHAlignAsString = "Left"
        Me.cmbList.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.cmbList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.cmbList.DisplayLayout.Override.RowAppearance = Appearance24
        Me.cmbList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.cmbList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbList.Location = New System.Drawing.Point(83, 32)
        Me.cmbList.Name = "cmbList"
        Me.cmbList.Size = New System.Drawing.Size(200, 22)
        Me.cmbList.TabIndex = 22
        '
        'cboGroup
        '
        Me.cboGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroup.DisplayLayout.Appearance = Appearance26
        Me.cboGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.cboGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.cboGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Highlight
        Appearance31.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.cboGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroup.DisplayLayout.Override.CellAppearance = Appearance33
        Me.cboGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cboGroup.DisplayLayout.Override.CellPadding = 0
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance35.TextHAlignAsString = "Left"
        Me.cboGroup.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.cboGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.cboGroup.DisplayLayout.Override.RowAppearance = Appearance36
        Me.cboGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance37
        Me.cboGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboGroup.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboGroup.Location = New System.Drawing.Point(594, 30)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(200, 22)
        Me.cboGroup.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(594, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 14)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Nhóm hàng"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(438, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 14)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Đến ngày"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Enabled = False
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(498, 32)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(90, 20)
        Me.dtTo.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(289, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 14)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Từ ngày"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Enabled = False
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(342, 32)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(90, 20)
        Me.dtFrom.TabIndex = 16
        '
        'grbProduct1
        '
        Me.grbProduct1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSharp
        Appearance38.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbProduct1.ContentAreaAppearance = Appearance38
        Me.grbProduct1.Controls.Add(Me.Grid)
        Me.grbProduct1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProduct1.Location = New System.Drawing.Point(0, 86)
        Me.grbProduct1.Name = "grbProduct1"
        Me.grbProduct1.Size = New System.Drawing.Size(895, 291)
        Me.grbProduct1.TabIndex = 4
        Me.grbProduct1.Text = "Danh sách hàng chiết khấu"
        '
        'Grid
        '
        Appearance39.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance39
        Me.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance40
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.RoyalBlue
        Appearance42.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance44
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance45.BackColor = System.Drawing.Color.AliceBlue
        Appearance45.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance46.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.AliceBlue
        Appearance47.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance47
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance48
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(1, 17)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(893, 273)
        Me.Grid.TabIndex = 39
        '
        'grbLevel
        '
        Me.grbLevel.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSharp
        Appearance49.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbLevel.ContentAreaAppearance = Appearance49
        Me.grbLevel.Controls.Add(Me.GridLevel)
        Me.grbLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbLevel.Location = New System.Drawing.Point(3, 3)
        Me.grbLevel.Name = "grbLevel"
        Me.grbLevel.Size = New System.Drawing.Size(441, 182)
        Me.grbLevel.TabIndex = 5
        Me.grbLevel.Text = "Định mức số lượng"
        Me.grbLevel.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'GridLevel
        '
        Appearance50.BackColor = System.Drawing.Color.White
        Me.GridLevel.DisplayLayout.Appearance = Appearance50
        Me.GridLevel.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance51.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance51
        Me.GridLevel.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridLevel.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridLevel.DisplayLayout.GroupByBox.Hidden = True
        Me.GridLevel.DisplayLayout.InterBandSpacing = 10
        Me.GridLevel.DisplayLayout.MaxColScrollRegions = 1
        Me.GridLevel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridLevel.DisplayLayout.Override.ActiveCellAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.Color.RoyalBlue
        Appearance53.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.White
        Me.GridLevel.DisplayLayout.Override.ActiveRowAppearance = Appearance53
        Me.GridLevel.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridLevel.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridLevel.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Me.GridLevel.DisplayLayout.Override.CardAreaAppearance = Appearance54
        Me.GridLevel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridLevel.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridLevel.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridLevel.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridLevel.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridLevel.DisplayLayout.Override.FilterRowAppearance = Appearance55
        Me.GridLevel.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance56.BackColor = System.Drawing.Color.AliceBlue
        Appearance56.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.TextHAlignAsString = "Left"
        Appearance56.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridLevel.DisplayLayout.Override.HeaderAppearance = Appearance56
        Me.GridLevel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance57.BackColor = System.Drawing.Color.AliceBlue
        Me.GridLevel.DisplayLayout.Override.RowAlternateAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.Color.AliceBlue
        Appearance58.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridLevel.DisplayLayout.Override.RowSelectorAppearance = Appearance58
        Me.GridLevel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridLevel.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridLevel.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.ForeColor = System.Drawing.Color.Black
        Me.GridLevel.DisplayLayout.Override.SelectedRowAppearance = Appearance59
        Me.GridLevel.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridLevel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridLevel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridLevel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLevel.Location = New System.Drawing.Point(1, 15)
        Me.GridLevel.Name = "GridLevel"
        Me.GridLevel.Size = New System.Drawing.Size(439, 166)
        Me.GridLevel.TabIndex = 40
        '
        'pnlDetail
        '
        Me.pnlDetail.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlDetail.Controls.Add(Me.LabelBottom)
        Me.pnlDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDetail.Location = New System.Drawing.Point(0, 400)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(895, 218)
        Me.pnlDetail.TabIndex = 6
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grbEnclose, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.grbLevel, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(895, 188)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'grbEnclose
        '
        Me.grbEnclose.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSharp
        Appearance60.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.grbEnclose.ContentAreaAppearance = Appearance60
        Me.grbEnclose.Controls.Add(Me.GridEnclose)
        Me.grbEnclose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbEnclose.Location = New System.Drawing.Point(450, 3)
        Me.grbEnclose.Name = "grbEnclose"
        Me.grbEnclose.Size = New System.Drawing.Size(442, 182)
        Me.grbEnclose.TabIndex = 6
        Me.grbEnclose.Text = "Khuyến mãi kèm theo"
        '
        'GridEnclose
        '
        Appearance61.BackColor = System.Drawing.Color.White
        Me.GridEnclose.DisplayLayout.Appearance = Appearance61
        Me.GridEnclose.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance62.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance62
        Me.GridEnclose.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridEnclose.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridEnclose.DisplayLayout.GroupByBox.Hidden = True
        Me.GridEnclose.DisplayLayout.InterBandSpacing = 10
        Me.GridEnclose.DisplayLayout.MaxColScrollRegions = 1
        Me.GridEnclose.DisplayLayout.MaxRowScrollRegions = 1
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridEnclose.DisplayLayout.Override.ActiveCellAppearance = Appearance63
        Appearance64.BackColor = System.Drawing.Color.RoyalBlue
        Appearance64.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.ForeColor = System.Drawing.Color.White
        Me.GridEnclose.DisplayLayout.Override.ActiveRowAppearance = Appearance64
        Me.GridEnclose.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridEnclose.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridEnclose.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Me.GridEnclose.DisplayLayout.Override.CardAreaAppearance = Appearance65
        Me.GridEnclose.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridEnclose.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridEnclose.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridEnclose.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridEnclose.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridEnclose.DisplayLayout.Override.FilterRowAppearance = Appearance66
        Me.GridEnclose.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance67.BackColor = System.Drawing.Color.AliceBlue
        Appearance67.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.TextHAlignAsString = "Left"
        Appearance67.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridEnclose.DisplayLayout.Override.HeaderAppearance = Appearance67
        Me.GridEnclose.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance68.BackColor = System.Drawing.Color.AliceBlue
        Me.GridEnclose.DisplayLayout.Override.RowAlternateAppearance = Appearance68
        Appearance69.BackColor = System.Drawing.Color.AliceBlue
        Appearance69.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridEnclose.DisplayLayout.Override.RowSelectorAppearance = Appearance69
        Me.GridEnclose.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridEnclose.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridEnclose.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance70.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance70.ForeColor = System.Drawing.Color.Black
        Me.GridEnclose.DisplayLayout.Override.SelectedRowAppearance = Appearance70
        Me.GridEnclose.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridEnclose.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridEnclose.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridEnclose.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridEnclose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEnclose.Location = New System.Drawing.Point(1, 17)
        Me.GridEnclose.Name = "GridEnclose"
        Me.GridEnclose.Size = New System.Drawing.Size(440, 164)
        Me.GridEnclose.TabIndex = 41
        '
        'LabelBottom
        '
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.FontData.SizeInPoints = 8.0!
        Appearance71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance71.TextHAlignAsString = "Left"
        Appearance71.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance71
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 188)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(895, 30)
        Me.LabelBottom.TabIndex = 45
        Me.LabelBottom.Text = "Click phải chọn menu chức năng ..."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(895, 23)
        Me.Panel2.TabIndex = 7
        '
        'tbManager
        '
        Appearance72.FontData.BoldAsString = "True"
        Me.tbManager.Appearance = Appearance72
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel3
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance73.Image = My.Resources.Resources.document_new
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance73
        ButtonTool5.SharedProps.Caption = "&Thêm mới (Ctrl+T)"
        ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyAlways
        Appearance74.Image = My.Resources.Resources.edit2
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance74
        ButtonTool6.SharedProps.Caption = "&Hiệu chỉnh (F6)"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyAlways
        Appearance75.Image = My.Resources.Resources.exit_child
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance75
        ButtonTool7.SharedProps.Caption = "Xóa (Del)"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyAlways
        LabelTool1.SharedProps.Caption = "Nhóm hàng"
        ComboBoxTool1.ValueList = ValueList1
        Appearance76.Image = My.Resources.Resources.refresh
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance76
        ButtonTool8.SharedProps.Caption = "Refresh (F5)"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyAlways
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, LabelTool1, ComboBoxTool1, ButtonTool8})
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.grbProduct1)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Left)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Right)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Top)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Bottom)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(895, 377)
        Me.Panel3.TabIndex = 12
        '
        '_Panel3_Toolbars_Dock_Area_Left
        '
        Me._Panel3_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel3_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel3_Toolbars_Dock_Area_Left.Name = "_Panel3_Toolbars_Dock_Area_Left"
        Me._Panel3_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 351)
        Me._Panel3_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        '_Panel3_Toolbars_Dock_Area_Right
        '
        Me._Panel3_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel3_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(895, 26)
        Me._Panel3_Toolbars_Dock_Area_Right.Name = "_Panel3_Toolbars_Dock_Area_Right"
        Me._Panel3_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 351)
        Me._Panel3_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_Panel3_Toolbars_Dock_Area_Top
        '
        Me._Panel3_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel3_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel3_Toolbars_Dock_Area_Top.Name = "_Panel3_Toolbars_Dock_Area_Top"
        Me._Panel3_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(895, 26)
        Me._Panel3_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel3_Toolbars_Dock_Area_Bottom
        '
        Me._Panel3_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel3_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 377)
        Me._Panel3_Toolbars_Dock_Area_Bottom.Name = "_Panel3_Toolbars_Dock_Area_Bottom"
        Me._Panel3_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(895, 0)
        Me._Panel3_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'Ct_KM_DM
        '
        Me.Ct_KM_DM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HàngKèmTheoToolStripMenuItem, Me.ThêmĐịnhMứcToolStripMenuItem, Me.HieuchinhToolStripMenuItem, Me.XoaToolStripMenuItem, Me.Xoa_KMHHToolStripMenuItem})
        Me.Ct_KM_DM.Name = "ContextMenuStrip1"
        Me.Ct_KM_DM.Size = New System.Drawing.Size(191, 114)
        '
        'HàngKèmTheoToolStripMenuItem
        '
        Me.HàngKèmTheoToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.HàngKèmTheoToolStripMenuItem.Image = My.Resources.Resources.product2
        Me.HàngKèmTheoToolStripMenuItem.Name = "HàngKèmTheoToolStripMenuItem"
        Me.HàngKèmTheoToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.HàngKèmTheoToolStripMenuItem.Text = "Khuyến mãi kèm theo"
        '
        'ThêmĐịnhMứcToolStripMenuItem
        '
        Me.ThêmĐịnhMứcToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ThêmĐịnhMứcToolStripMenuItem.Image = My.Resources.Resources.document_new
        Me.ThêmĐịnhMứcToolStripMenuItem.Name = "ThêmĐịnhMứcToolStripMenuItem"
        Me.ThêmĐịnhMứcToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ThêmĐịnhMứcToolStripMenuItem.Text = "Thêm định mức"
        '
        'HieuchinhToolStripMenuItem
        '
        Me.HieuchinhToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.HieuchinhToolStripMenuItem.Image = My.Resources.Resources.edit2
        Me.HieuchinhToolStripMenuItem.Name = "HieuchinhToolStripMenuItem"
        Me.HieuchinhToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.HieuchinhToolStripMenuItem.Text = "Hiệu chỉnh"
        '
        'XoaToolStripMenuItem
        '
        Me.XoaToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.XoaToolStripMenuItem.Image = My.Resources.Resources.exit_child
        Me.XoaToolStripMenuItem.Name = "XoaToolStripMenuItem"
        Me.XoaToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.XoaToolStripMenuItem.Text = "Xóa"
        '
        'Xoa_KMHHToolStripMenuItem
        '
        Me.Xoa_KMHHToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.Xoa_KMHHToolStripMenuItem.Image = My.Resources.Resources.exit_child
        Me.Xoa_KMHHToolStripMenuItem.Name = "Xoa_KMHHToolStripMenuItem"
        Me.Xoa_KMHHToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.Xoa_KMHHToolStripMenuItem.Text = "Xóa"
        '
        'FrmDiscount_ProductSub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(895, 618)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlDetail)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmDiscount_ProductSub"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.ctMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProduct1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbLevel.ResumeLayout(False)
        CType(Me.GridLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetail.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.grbEnclose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbEnclose.ResumeLayout(False)
        CType(Me.GridEnclose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Ct_KM_DM.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
