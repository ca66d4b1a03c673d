<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDiscountSup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance294 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance295 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance296 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance297 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance298 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance299 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance300 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance301 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance302 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance303 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance304 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance305 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance306 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance307 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance308 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance309 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance310 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance311 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance312 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance342 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance329 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance424 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance425 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance427 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance428 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance429 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance430 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance431 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance444 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar5 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnAdd")
        Dim Appearance438 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance435 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnDel")
        Dim Appearance437 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnRefresh")
        Dim Appearance442 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance436 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_DEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ThêmMớiĐịnhMứcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HiệuChỉnhĐịnhMứcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XóaĐịnhMứcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboObject = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbList = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridLevel = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridEnclose = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me._Panel3_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel3_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel()
        Me.CtKMKT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.chonhanghoakemtheoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xoaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.GridLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GridEnclose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CtKMKT.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.SizeInPoints = 12.0!
        Appearance61.Image = Global.TorbeVia.Desktop.My.Resources.Resources.percent
        Appearance61.TextHAlignAsString = "Left"
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance61
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(792, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Chiết khấu Nhà cung cấp"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Đợt chiết khấu"
        '
        'ctMenu
        '
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Add, Me.T_Edit, Me.T_DEL, Me.T_Refresh, Me.ToolStripSeparator1, Me.ThêmMớiĐịnhMứcToolStripMenuItem, Me.HiệuChỉnhĐịnhMứcToolStripMenuItem, Me.XóaĐịnhMứcToolStripMenuItem})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(250, 164)
        '
        'T_Add
        '
        Me.T_Add.ForeColor = System.Drawing.Color.Navy
        Me.T_Add.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        Me.T_Add.Name = "T_Add"
        Me.T_Add.ShortcutKeyDisplayString = "Ctrl+T"
        Me.T_Add.Size = New System.Drawing.Size(249, 22)
        Me.T_Add.Text = "Thêm mới đợt chiết khấu"
        '
        'T_Edit
        '
        Me.T_Edit.ForeColor = System.Drawing.Color.Navy
        Me.T_Edit.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Me.T_Edit.Name = "T_Edit"
        Me.T_Edit.ShortcutKeyDisplayString = "F6"
        Me.T_Edit.Size = New System.Drawing.Size(249, 22)
        Me.T_Edit.Text = "Hiệu chỉnh đợt chiết khấu"
        '
        'T_DEL
        '
        Me.T_DEL.ForeColor = System.Drawing.Color.Navy
        Me.T_DEL.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        Me.T_DEL.Name = "T_DEL"
        Me.T_DEL.ShortcutKeyDisplayString = "Del"
        Me.T_DEL.Size = New System.Drawing.Size(249, 22)
        Me.T_DEL.Text = "Xóa đợt chiết khấu"
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(249, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(246, 6)
        '
        'ThêmMớiĐịnhMứcToolStripMenuItem
        '
        Me.ThêmMớiĐịnhMứcToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ThêmMớiĐịnhMứcToolStripMenuItem.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_add
        Me.ThêmMớiĐịnhMứcToolStripMenuItem.Name = "ThêmMớiĐịnhMứcToolStripMenuItem"
        Me.ThêmMớiĐịnhMứcToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ThêmMớiĐịnhMứcToolStripMenuItem.Text = "Thêm mới định mức"
        '
        'HiệuChỉnhĐịnhMứcToolStripMenuItem
        '
        Me.HiệuChỉnhĐịnhMứcToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.HiệuChỉnhĐịnhMứcToolStripMenuItem.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Me.HiệuChỉnhĐịnhMứcToolStripMenuItem.Name = "HiệuChỉnhĐịnhMứcToolStripMenuItem"
        Me.HiệuChỉnhĐịnhMứcToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.HiệuChỉnhĐịnhMứcToolStripMenuItem.Text = "Hiệu chỉnh định mức"
        '
        'XóaĐịnhMứcToolStripMenuItem
        '
        Me.XóaĐịnhMứcToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.XóaĐịnhMứcToolStripMenuItem.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        Me.XóaĐịnhMứcToolStripMenuItem.Name = "XóaĐịnhMứcToolStripMenuItem"
        Me.XóaĐịnhMứcToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.XóaĐịnhMứcToolStripMenuItem.Text = "Xóa định mức"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cboObject)
        Me.Panel1.Controls.Add(Me.cmbList)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dtTo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dtFrom)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(792, 63)
        Me.Panel1.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 14)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Nhà cung cấp"
        '
        'cboObject
        '
        Me.cboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance294.BackColor = System.Drawing.SystemColors.Window
        Appearance294.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObject.DisplayLayout.Appearance = Appearance294
        Me.cboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand7.ColHeadersVisible = False
        Me.cboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance295.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance295.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance295.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance295.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.GroupByBox.Appearance = Appearance295
        Appearance296.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance296
        Me.cboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance297.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance297.BackColor2 = System.Drawing.SystemColors.Control
        Appearance297.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance297.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance297
        Me.cboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance298.BackColor = System.Drawing.SystemColors.Window
        Appearance298.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance298
        Appearance299.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance299.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance299.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance299.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance299
        Me.cboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance300.BackColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.CardAreaAppearance = Appearance300
        Appearance301.BorderColor = System.Drawing.Color.Silver
        Appearance301.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObject.DisplayLayout.Override.CellAppearance = Appearance301
        Me.cboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboObject.DisplayLayout.Override.CellPadding = 0
        Appearance302.BackColor = System.Drawing.SystemColors.Control
        Appearance302.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance302.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance302.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance302.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance302
        Appearance303.TextHAlignAsString = "Left"
        Me.cboObject.DisplayLayout.Override.HeaderAppearance = Appearance303
        Me.cboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance304.BackColor = System.Drawing.SystemColors.Window
        Appearance304.BorderColor = System.Drawing.Color.Silver
        Me.cboObject.DisplayLayout.Override.RowAppearance = Appearance304
        Me.cboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance305.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance305
        Me.cboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObject.Location = New System.Drawing.Point(101, 6)
        Me.cboObject.Name = "cboObject"
        Me.cboObject.Size = New System.Drawing.Size(505, 23)
        Me.cboObject.TabIndex = 24
        '
        'cmbList
        '
        Me.cmbList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance306.BackColor = System.Drawing.SystemColors.Window
        Appearance306.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbList.DisplayLayout.Appearance = Appearance306
        Me.cmbList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.ColHeadersVisible = False
        Me.cmbList.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cmbList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance307.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance307.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance307.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance307.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.GroupByBox.Appearance = Appearance307
        Appearance308.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance308
        Me.cmbList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance309.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance309.BackColor2 = System.Drawing.SystemColors.Control
        Appearance309.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance309.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbList.DisplayLayout.GroupByBox.PromptAppearance = Appearance309
        Me.cmbList.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance310.BackColor = System.Drawing.SystemColors.Window
        Appearance310.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbList.DisplayLayout.Override.ActiveCellAppearance = Appearance310
        Appearance311.BackColor = System.Drawing.SystemColors.Highlight
        Appearance311.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbList.DisplayLayout.Override.ActiveRowAppearance = Appearance311
        Me.cmbList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance312.BackColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.Override.CardAreaAppearance = Appearance312
        Appearance121.BorderColor = System.Drawing.Color.Silver
        Appearance121.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbList.DisplayLayout.Override.CellAppearance = Appearance121
        Me.cmbList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbList.DisplayLayout.Override.CellPadding = 0
        Appearance116.BackColor = System.Drawing.SystemColors.Control
        Appearance116.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance116.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance116.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbList.DisplayLayout.Override.GroupByRowAppearance = Appearance116
        Appearance2.TextHAlignAsString = "Left"
        Me.cmbList.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.cmbList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Me.cmbList.DisplayLayout.Override.RowAppearance = Appearance131
        Me.cmbList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance136.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance136
        Me.cmbList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbList.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbList.Location = New System.Drawing.Point(101, 35)
        Me.cmbList.Name = "cmbList"
        Me.cmbList.Size = New System.Drawing.Size(200, 22)
        Me.cmbList.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(456, 40)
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
        Me.dtTo.Location = New System.Drawing.Point(516, 37)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(90, 20)
        Me.dtTo.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(307, 40)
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
        Me.dtFrom.Location = New System.Drawing.Point(360, 37)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(90, 20)
        Me.dtFrom.TabIndex = 16
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance125.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance125
        Me.UltraGroupBox1.Controls.Add(Me.GridLevel)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(390, 378)
        Me.UltraGroupBox1.TabIndex = 5
        Me.UltraGroupBox1.Text = "Định mức doanh số"
        '
        'GridLevel
        '
        Appearance342.BackColor = System.Drawing.Color.White
        Me.GridLevel.DisplayLayout.Appearance = Appearance342
        Me.GridLevel.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance329.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance329
        Me.GridLevel.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridLevel.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridLevel.DisplayLayout.GroupByBox.Hidden = True
        Me.GridLevel.DisplayLayout.InterBandSpacing = 10
        Me.GridLevel.DisplayLayout.MaxColScrollRegions = 1
        Me.GridLevel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance424.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance424.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridLevel.DisplayLayout.Override.ActiveCellAppearance = Appearance424
        Appearance425.BackColor = System.Drawing.Color.RoyalBlue
        Appearance425.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance425.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance425.FontData.BoldAsString = "True"
        Appearance425.ForeColor = System.Drawing.Color.White
        Me.GridLevel.DisplayLayout.Override.ActiveRowAppearance = Appearance425
        Me.GridLevel.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridLevel.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridLevel.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance427.BackColor = System.Drawing.Color.Transparent
        Me.GridLevel.DisplayLayout.Override.CardAreaAppearance = Appearance427
        Me.GridLevel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridLevel.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridLevel.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridLevel.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridLevel.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance428.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridLevel.DisplayLayout.Override.FilterRowAppearance = Appearance428
        Me.GridLevel.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance334.BackColor = System.Drawing.Color.AliceBlue
        Appearance334.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance334.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance334.FontData.BoldAsString = "True"
        Appearance334.TextHAlignAsString = "Left"
        Appearance334.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridLevel.DisplayLayout.Override.HeaderAppearance = Appearance334
        Me.GridLevel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance135.BackColor = System.Drawing.Color.AliceBlue
        Me.GridLevel.DisplayLayout.Override.RowAlternateAppearance = Appearance135
        Appearance137.BackColor = System.Drawing.Color.AliceBlue
        Appearance137.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance137.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridLevel.DisplayLayout.Override.RowSelectorAppearance = Appearance137
        Me.GridLevel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridLevel.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridLevel.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance138.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance138.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance138.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance138.ForeColor = System.Drawing.Color.Black
        Me.GridLevel.DisplayLayout.Override.SelectedRowAppearance = Appearance138
        Me.GridLevel.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridLevel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridLevel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridLevel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLevel.Location = New System.Drawing.Point(1, 17)
        Me.GridLevel.Name = "GridLevel"
        Me.GridLevel.Size = New System.Drawing.Size(388, 360)
        Me.GridLevel.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.GridLevel, "Danh sách hàng được định mức doanh số")
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance332.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance332
        Me.UltraGroupBox2.Controls.Add(Me.GridEnclose)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(399, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(390, 378)
        Me.UltraGroupBox2.TabIndex = 6
        Me.UltraGroupBox2.Text = "Khuyến mãi kèm theo"
        '
        'GridEnclose
        '
        Appearance241.BackColor = System.Drawing.Color.White
        Me.GridEnclose.DisplayLayout.Appearance = Appearance241
        Me.GridEnclose.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance7
        Me.GridEnclose.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridEnclose.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridEnclose.DisplayLayout.GroupByBox.Hidden = True
        Me.GridEnclose.DisplayLayout.InterBandSpacing = 10
        Me.GridEnclose.DisplayLayout.MaxColScrollRegions = 1
        Me.GridEnclose.DisplayLayout.MaxRowScrollRegions = 1
        Appearance429.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance429.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridEnclose.DisplayLayout.Override.ActiveCellAppearance = Appearance429
        Appearance430.BackColor = System.Drawing.Color.RoyalBlue
        Appearance430.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance430.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance430.FontData.BoldAsString = "True"
        Appearance430.ForeColor = System.Drawing.Color.White
        Me.GridEnclose.DisplayLayout.Override.ActiveRowAppearance = Appearance430
        Me.GridEnclose.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridEnclose.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridEnclose.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance431.BackColor = System.Drawing.Color.Transparent
        Me.GridEnclose.DisplayLayout.Override.CardAreaAppearance = Appearance431
        Me.GridEnclose.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridEnclose.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridEnclose.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridEnclose.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridEnclose.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance444.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridEnclose.DisplayLayout.Override.FilterRowAppearance = Appearance444
        Me.GridEnclose.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance3.BackColor = System.Drawing.Color.AliceBlue
        Appearance3.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridEnclose.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.GridEnclose.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance5.BackColor = System.Drawing.Color.AliceBlue
        Me.GridEnclose.DisplayLayout.Override.RowAlternateAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.AliceBlue
        Appearance6.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridEnclose.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Me.GridEnclose.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridEnclose.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridEnclose.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.GridEnclose.DisplayLayout.Override.SelectedRowAppearance = Appearance1
        Me.GridEnclose.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridEnclose.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridEnclose.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridEnclose.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridEnclose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEnclose.Location = New System.Drawing.Point(1, 17)
        Me.GridEnclose.Name = "GridEnclose"
        Me.GridEnclose.Size = New System.Drawing.Size(388, 360)
        Me.GridEnclose.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.GridEnclose, "Danh sách hàng khuyến mãi kèm theo")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox2, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 89)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(792, 384)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(792, 23)
        Me.Panel2.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Left)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Right)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Top)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Bottom)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(792, 473)
        Me.Panel3.TabIndex = 9
        '
        '_Panel3_Toolbars_Dock_Area_Left
        '
        Me._Panel3_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel3_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel3_Toolbars_Dock_Area_Left.Name = "_Panel3_Toolbars_Dock_Area_Left"
        Me._Panel3_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 447)
        Me._Panel3_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Appearance244.FontData.BoldAsString = "True"
        Me.tbManager.Appearance = Appearance244
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel3
        Me.tbManager.LockToolbars = True
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar5.DockedColumn = 0
        UltraToolbar5.DockedRow = 0
        UltraToolbar5.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool1})
        UltraToolbar5.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar5})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance438.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_new
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance438
        ButtonTool11.SharedProps.Caption = "Thêm mới (Ctrl+T)"
        ButtonTool11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance435.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance435
        ButtonTool12.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance437.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance437
        ButtonTool13.SharedProps.Caption = "Xóa (Del)"
        ButtonTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance442.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        ButtonTool2.SharedProps.AppearancesSmall.Appearance = Appearance442
        ButtonTool2.SharedProps.Caption = "Refresh (F5)"
        ButtonTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool2})
        '
        '_Panel3_Toolbars_Dock_Area_Right
        '
        Me._Panel3_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel3_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(792, 26)
        Me._Panel3_Toolbars_Dock_Area_Right.Name = "_Panel3_Toolbars_Dock_Area_Right"
        Me._Panel3_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 447)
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
        Me._Panel3_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(792, 26)
        Me._Panel3_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel3_Toolbars_Dock_Area_Bottom
        '
        Me._Panel3_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel3_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel3_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 473)
        Me._Panel3_Toolbars_Dock_Area_Bottom.Name = "_Panel3_Toolbars_Dock_Area_Bottom"
        Me._Panel3_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(792, 0)
        Me._Panel3_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'LabelBottom
        '
        Appearance436.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance436.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance436.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance436.FontData.BoldAsString = "True"
        Appearance436.FontData.SizeInPoints = 8.0!
        Appearance436.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance436.TextHAlignAsString = "Left"
        Appearance436.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance436
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 496)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(792, 30)
        Me.LabelBottom.TabIndex = 46
        Me.LabelBottom.Text = "Click phải chọn menu chức năng ..."
        '
        'CtKMKT
        '
        Me.CtKMKT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.chonhanghoakemtheoToolStripMenuItem, Me.xoaToolStripMenuItem})
        Me.CtKMKT.Name = "ContextMenuStrip1"
        Me.CtKMKT.Size = New System.Drawing.Size(232, 48)
        '
        'chonhanghoakemtheoToolStripMenuItem
        '
        Me.chonhanghoakemtheoToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.chonhanghoakemtheoToolStripMenuItem.Image = Global.TorbeVia.Desktop.My.Resources.Resources.index_add
        Me.chonhanghoakemtheoToolStripMenuItem.Name = "chonhanghoakemtheoToolStripMenuItem"
        Me.chonhanghoakemtheoToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+K"
        Me.chonhanghoakemtheoToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.chonhanghoakemtheoToolStripMenuItem.Text = "Khuyến mãi kèm theo"
        '
        'xoaToolStripMenuItem
        '
        Me.xoaToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.xoaToolStripMenuItem.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit_child
        Me.xoaToolStripMenuItem.Name = "xoaToolStripMenuItem"
        Me.xoaToolStripMenuItem.ShortcutKeyDisplayString = "Del"
        Me.xoaToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.xoaToolStripMenuItem.Text = "Xóa"
        '
        'FrmDiscountSup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(792, 526)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LabelBottom)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmDiscountSup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.ctMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.GridLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.GridEnclose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CtKMKT.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridLevel As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridEnclose As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CtKMKT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents chonhanghoakemtheoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xoaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThêmMớiĐịnhMứcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XóaĐịnhMứcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiệuChỉnhĐịnhMứcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cboObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
