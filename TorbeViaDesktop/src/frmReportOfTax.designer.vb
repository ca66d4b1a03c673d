<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportOfTax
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
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance240 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance235 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance234 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance231 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance236 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance435 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance436 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance434 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance437 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance439 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance438 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance440 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance427 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance422 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance425 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance426 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance428 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance383 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance382 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance384 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance385 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance431 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance423 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblOpenfile = New System.Windows.Forms.LinkLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblPicvidu = New System.Windows.Forms.LinkLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lstFunc = New System.Windows.Forms.ListBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.Groupboxdk = New Infragistics.Win.Misc.UltraGroupBox
        Me.LinkProductGroup = New System.Windows.Forms.LinkLabel
        Me.LinkProduct = New System.Windows.Forms.LinkLabel
        Me.cboProductGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboProduct = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LinkObject = New System.Windows.Forms.LinkLabel
        Me.LinkObjectGroup = New System.Windows.Forms.LinkLabel
        Me.cboObjectGroup = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CboObject = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupboxdk.SuspendLayout()
        CType(Me.cboProductGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(633, 5)
        Me.lblOpenfile.Name = "lblOpenfile"
        Me.lblOpenfile.Size = New System.Drawing.Size(74, 13)
        Me.lblOpenfile.TabIndex = 28
        Me.lblOpenfile.TabStop = True
        Me.lblOpenfile.Text = "Mở file Report"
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
        Me.Panel2.Size = New System.Drawing.Size(554, 418)
        Me.Panel2.TabIndex = 26
        '
        'pic1
        '
        Me.pic1.AllowDrop = True
        Appearance49.AlphaLevel = CType(30, Short)
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance49.ImageBackgroundAlpha = Infragistics.Win.Alpha.Opaque
        Appearance49.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Border
        Appearance49.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
        Appearance49.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance49.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.pic1.Appearance = Appearance49
        Me.pic1.AutoSize = True
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.pic1.Size = New System.Drawing.Size(546, 408)
        Me.pic1.TabIndex = 21
        '
        'UltraLabel5
        '
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance52
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(546, 10)
        Me.UltraLabel5.TabIndex = 20
        '
        'UltraLabel4
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance54
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(546, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 418)
        Me.UltraLabel4.TabIndex = 19
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(286, 28)
        Me.Panel3.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(151, 23)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "  Chọn báo cáo"
        '
        'lblPicvidu
        '
        Me.lblPicvidu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPicvidu.AutoSize = True
        Me.lblPicvidu.Location = New System.Drawing.Point(751, 3)
        Me.lblPicvidu.Name = "lblPicvidu"
        Me.lblPicvidu.Size = New System.Drawing.Size(81, 13)
        Me.lblPicvidu.TabIndex = 21
        Me.lblPicvidu.TabStop = True
        Me.lblPicvidu.Text = "Chọn hình ví dụ"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lstFunc)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 418)
        Me.Panel1.TabIndex = 25
        '
        'lstFunc
        '
        Me.lstFunc.BackColor = System.Drawing.Color.AliceBlue
        Me.lstFunc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFunc.Dock = System.Windows.Forms.DockStyle.Right
        Me.lstFunc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFunc.FormattingEnabled = True
        Me.lstFunc.ItemHeight = 16
        Me.lstFunc.Location = New System.Drawing.Point(15, 28)
        Me.lstFunc.Name = "lstFunc"
        Me.lstFunc.Size = New System.Drawing.Size(271, 384)
        Me.lstFunc.TabIndex = 18
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.lblOpenfile)
        Me.Panel4.Controls.Add(Me.lblPicvidu)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.bntRefresh)
        Me.Panel4.Controls.Add(Me.Groupboxdk)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 442)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(840, 172)
        Me.Panel4.TabIndex = 24
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(12, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Chọn điều kiện"
        '
        'bntRefresh
        '
        Appearance38.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance38.BackColor2 = System.Drawing.Color.White
        Appearance38.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance38.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.Black
        Appearance38.Image = My.Resources.Resources.view
        Me.bntRefresh.Appearance = Appearance38
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance32.BackColor = System.Drawing.Color.Yellow
        Appearance32.BackColor2 = System.Drawing.Color.White
        Appearance32.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntRefresh.HotTrackAppearance = Appearance32
        Me.bntRefresh.Location = New System.Drawing.Point(286, 6)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.White
        Appearance33.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntRefresh.PressedAppearance = Appearance33
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 22
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Groupboxdk
        '
        Me.Groupboxdk.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Sharp
        Me.Groupboxdk.Controls.Add(Me.LinkProductGroup)
        Me.Groupboxdk.Controls.Add(Me.LinkProduct)
        Me.Groupboxdk.Controls.Add(Me.cboProductGroup)
        Me.Groupboxdk.Controls.Add(Me.cboProduct)
        Me.Groupboxdk.Controls.Add(Me.LinkObject)
        Me.Groupboxdk.Controls.Add(Me.LinkObjectGroup)
        Me.Groupboxdk.Controls.Add(Me.cboObjectGroup)
        Me.Groupboxdk.Controls.Add(Me.CboObject)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.dtTo)
        Me.Groupboxdk.Controls.Add(Me.dtFrom)
        Me.Groupboxdk.Controls.Add(Me.Label2)
        Me.Groupboxdk.Controls.Add(Me.Label1)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 41)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(840, 131)
        Me.Groupboxdk.TabIndex = 16
        '
        'LinkProductGroup
        '
        Me.LinkProductGroup.AutoSize = True
        Me.LinkProductGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LinkProductGroup.Location = New System.Drawing.Point(346, 39)
        Me.LinkProductGroup.Name = "LinkProductGroup"
        Me.LinkProductGroup.Size = New System.Drawing.Size(61, 13)
        Me.LinkProductGroup.TabIndex = 59
        Me.LinkProductGroup.TabStop = True
        Me.LinkProductGroup.Text = "Nhóm hàng"
        '
        'LinkProduct
        '
        Me.LinkProduct.AutoSize = True
        Me.LinkProduct.Location = New System.Drawing.Point(346, 66)
        Me.LinkProduct.Name = "LinkProduct"
        Me.LinkProduct.Size = New System.Drawing.Size(53, 13)
        Me.LinkProduct.TabIndex = 58
        Me.LinkProduct.TabStop = True
        Me.LinkProduct.Text = "Hàng hóa"
        '
        'cboProductGroup
        '
        Me.cboProductGroup.AutoEdit = False
        Me.cboProductGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboProductGroup.DisplayLayout.Appearance = Appearance46
        Me.cboProductGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboProductGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboProductGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboProductGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.cboProductGroup.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboProductGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance20
        Me.cboProductGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboProductGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance45
        Me.cboProductGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboProductGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboProductGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance47
        Appearance36.BackColor = System.Drawing.SystemColors.Highlight
        Appearance36.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboProductGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance36
        Me.cboProductGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboProductGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance241.BackColor = System.Drawing.SystemColors.Window
        Me.cboProductGroup.DisplayLayout.Override.CardAreaAppearance = Appearance241
        Appearance240.BorderColor = System.Drawing.Color.Silver
        Appearance240.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboProductGroup.DisplayLayout.Override.CellAppearance = Appearance240
        Me.cboProductGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboProductGroup.DisplayLayout.Override.CellPadding = 0
        Appearance28.BackColor = System.Drawing.SystemColors.Control
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.cboProductGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance28
        Appearance235.TextHAlignAsString = "Left"
        Me.cboProductGroup.DisplayLayout.Override.HeaderAppearance = Appearance235
        Me.cboProductGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboProductGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance234.BackColor = System.Drawing.SystemColors.Window
        Appearance234.BorderColor = System.Drawing.Color.Silver
        Me.cboProductGroup.DisplayLayout.Override.RowAppearance = Appearance234
        Me.cboProductGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance231.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboProductGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance231
        Me.cboProductGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboProductGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboProductGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboProductGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboProductGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProductGroup.Location = New System.Drawing.Point(411, 35)
        Me.cboProductGroup.Name = "cboProductGroup"
        Me.cboProductGroup.Size = New System.Drawing.Size(237, 23)
        Me.cboProductGroup.TabIndex = 56
        '
        'cboProduct
        '
        Me.cboProduct.AutoEdit = False
        Me.cboProduct.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance229.BackColor = System.Drawing.SystemColors.Window
        Appearance229.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboProduct.DisplayLayout.Appearance = Appearance229
        Me.cboProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboProduct.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboProduct.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance236.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance236.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance236.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance236.BorderColor = System.Drawing.SystemColors.Window
        Me.cboProduct.DisplayLayout.GroupByBox.Appearance = Appearance236
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboProduct.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance42
        Me.cboProduct.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboProduct.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.cboProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.cboProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance435.BackColor = System.Drawing.SystemColors.Highlight
        Appearance435.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance435
        Me.cboProduct.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboProduct.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance436.BackColor = System.Drawing.SystemColors.Window
        Me.cboProduct.DisplayLayout.Override.CardAreaAppearance = Appearance436
        Appearance434.BorderColor = System.Drawing.Color.Silver
        Appearance434.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboProduct.DisplayLayout.Override.CellAppearance = Appearance434
        Me.cboProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboProduct.DisplayLayout.Override.CellPadding = 0
        Appearance437.BackColor = System.Drawing.SystemColors.Control
        Appearance437.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance437.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance437.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance437.BorderColor = System.Drawing.SystemColors.Window
        Me.cboProduct.DisplayLayout.Override.GroupByRowAppearance = Appearance437
        Appearance439.TextHAlignAsString = "Left"
        Me.cboProduct.DisplayLayout.Override.HeaderAppearance = Appearance439
        Me.cboProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboProduct.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance438.BackColor = System.Drawing.SystemColors.Window
        Appearance438.BorderColor = System.Drawing.Color.Silver
        Me.cboProduct.DisplayLayout.Override.RowAppearance = Appearance438
        Me.cboProduct.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance440.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboProduct.DisplayLayout.Override.TemplateAddRowAppearance = Appearance440
        Me.cboProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboProduct.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct.Location = New System.Drawing.Point(411, 62)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(237, 23)
        Me.cboProduct.TabIndex = 57
        '
        'LinkObject
        '
        Me.LinkObject.AutoSize = True
        Me.LinkObject.Location = New System.Drawing.Point(10, 67)
        Me.LinkObject.Name = "LinkObject"
        Me.LinkObject.Size = New System.Drawing.Size(63, 13)
        Me.LinkObject.TabIndex = 55
        Me.LinkObject.TabStop = True
        Me.LinkObject.Text = "Khách hàng"
        '
        'LinkObjectGroup
        '
        Me.LinkObjectGroup.AutoSize = True
        Me.LinkObjectGroup.Location = New System.Drawing.Point(10, 39)
        Me.LinkObjectGroup.Name = "LinkObjectGroup"
        Me.LinkObjectGroup.Size = New System.Drawing.Size(53, 13)
        Me.LinkObjectGroup.TabIndex = 54
        Me.LinkObjectGroup.TabStop = True
        Me.LinkObjectGroup.Text = "Nhóm  KH"
        '
        'cboObjectGroup
        '
        Me.cboObjectGroup.AutoEdit = False
        Me.cboObjectGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance427.BackColor = System.Drawing.SystemColors.Window
        Appearance427.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboObjectGroup.DisplayLayout.Appearance = Appearance427
        Me.cboObjectGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cboObjectGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboObjectGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjectGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance422.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance422.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance422.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance422.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.GroupByBox.Appearance = Appearance422
        Appearance425.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance425
        Me.cboObjectGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance426.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance426.BackColor2 = System.Drawing.SystemColors.Control
        Appearance426.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance426.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboObjectGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance426
        Me.cboObjectGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.cboObjectGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance428.BackColor = System.Drawing.SystemColors.Window
        Appearance428.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance428
        Appearance24.BackColor = System.Drawing.SystemColors.Highlight
        Appearance24.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboObjectGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboObjectGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.CardAreaAppearance = Appearance29
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboObjectGroup.DisplayLayout.Override.CellAppearance = Appearance39
        Me.cboObjectGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboObjectGroup.DisplayLayout.Override.CellPadding = 0
        Appearance41.BackColor = System.Drawing.SystemColors.Control
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.cboObjectGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance41
        Appearance6.TextHAlignAsString = "Left"
        Me.cboObjectGroup.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.cboObjectGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboObjectGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.cboObjectGroup.DisplayLayout.Override.RowAppearance = Appearance14
        Me.cboObjectGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboObjectGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance3
        Me.cboObjectGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboObjectGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboObjectGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboObjectGroup.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboObjectGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObjectGroup.Location = New System.Drawing.Point(82, 35)
        Me.cboObjectGroup.Name = "cboObjectGroup"
        Me.cboObjectGroup.Size = New System.Drawing.Size(250, 23)
        Me.cboObjectGroup.TabIndex = 53
        '
        'CboObject
        '
        Me.CboObject.AutoEdit = False
        Me.CboObject.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance383.BackColor = System.Drawing.SystemColors.Window
        Appearance383.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboObject.DisplayLayout.Appearance = Appearance383
        Me.CboObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.CboObject.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.CboObject.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObject.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance382.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance382.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance382.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance382.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObject.DisplayLayout.GroupByBox.Appearance = Appearance382
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObject.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.CboObject.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance384.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance384.BackColor2 = System.Drawing.SystemColors.Control
        Appearance384.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance384.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboObject.DisplayLayout.GroupByBox.PromptAppearance = Appearance384
        Me.CboObject.DisplayLayout.MaxColScrollRegions = 1
        Me.CboObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance385.BackColor = System.Drawing.SystemColors.Window
        Appearance385.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboObject.DisplayLayout.Override.ActiveCellAppearance = Appearance385
        Appearance1.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboObject.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        Me.CboObject.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboObject.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Me.CboObject.DisplayLayout.Override.CardAreaAppearance = Appearance50
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Appearance40.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboObject.DisplayLayout.Override.CellAppearance = Appearance40
        Me.CboObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.CboObject.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.CboObject.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance18.TextHAlignAsString = "Left"
        Me.CboObject.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.CboObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboObject.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.CboObject.DisplayLayout.Override.RowAppearance = Appearance9
        Me.CboObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboObject.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.CboObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboObject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboObject.Location = New System.Drawing.Point(82, 62)
        Me.CboObject.Name = "CboObject"
        Me.CboObject.Size = New System.Drawing.Size(250, 23)
        Me.CboObject.TabIndex = 52
        '
        'bntPrint
        '
        Appearance4.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.Image = My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance4
        Me.bntPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.BackColor = System.Drawing.Color.Yellow
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntPrint.HotTrackAppearance = Appearance5
        Me.bntPrint.Location = New System.Drawing.Point(15, 96)
        Me.bntPrint.Name = "bntPrint"
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntPrint.PressedAppearance = Appearance48
        Me.bntPrint.Size = New System.Drawing.Size(160, 25)
        Me.bntPrint.TabIndex = 23
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(240, 8)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(93, 21)
        Me.dtTo.TabIndex = 1
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(82, 9)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(97, 21)
        Me.dtFrom.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(183, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Đến ngày"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Từ ngày"
        '
        'UltraLabel2
        '
        Appearance431.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance431.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance431.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance431.FontData.BoldAsString = "True"
        Appearance431.FontData.SizeInPoints = 8.0!
        Appearance431.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance431.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance431
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 614)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(840, 30)
        Me.UltraLabel2.TabIndex = 23
        '
        'UltraLabel1
        '
        Appearance423.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance423.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance423.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance423.FontData.BoldAsString = "True"
        Appearance423.FontData.SizeInPoints = 12.0!
        Appearance423.ForeColor = System.Drawing.Color.Black
        Appearance423.Image = My.Resources.Resources._1243841517_chart_add
        Appearance423.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance423
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(840, 24)
        Me.UltraLabel1.TabIndex = 22
        Me.UltraLabel1.Text = "Báo cáo hóa đơn"
        '
        'frmReportOfTax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(840, 644)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmReportOfTax"
        Me.Text = "frmReportOfTax"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupboxdk.ResumeLayout(False)
        Me.Groupboxdk.PerformLayout()
        CType(Me.cboProductGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOpenfile As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblPicvidu As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstFunc As System.Windows.Forms.ListBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Groupboxdk As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents bntPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LinkObject As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkObjectGroup As System.Windows.Forms.LinkLabel
    Friend WithEvents cboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LinkProductGroup As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkProduct As System.Windows.Forms.LinkLabel
    Friend WithEvents cboProductGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboProduct As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
